-- Schema of data/LiveRateData.mdb (SQLite file standing in for the Access database).
-- Column order matters: the program inserts positionally and reads by index.
-- Dates are stored as text; Yes/No columns are BOOLEAN so readers give Boolean.
CREATE TABLE clientmaster (clientname TEXT, address TEXT, city TEXT, mobileno TEXT, othermobilenos TEXT, clientmode TEXT, startdate TEXT, enddate TEXT, misscallcredit INTEGER, birthdate TEXT, anniversary TEXT, payment TEXT, remarks TEXT, active BOOLEAN);
CREATE TABLE clientmasterAutoReply (clientname TEXT, city TEXT, mobileno TEXT, clienttype TEXT, startdate TEXT, enddate TEXT, smscredit INTEGER, active BOOLEAN, remarks TEXT);
CREATE TABLE groupclient (clientname TEXT, mobileno TEXT, groupname TEXT, startdate TEXT, enddate TEXT, active BOOLEAN);
CREATE TABLE fixedgroup (groupname TEXT, timedifference INTEGER, active BOOLEAN);
CREATE TABLE variablegroup (groupname TEXT, timedifference TEXT, active BOOLEAN, lasttime TEXT);
CREATE TABLE settings (smsthruinternet BOOLEAN, interneturl TEXT, mobileformat TEXT, mobperrequest INTEGER, threadcount INTEGER, response TEXT);
CREATE TABLE voicesetting (sendtype TEXT, folderpath TEXT, sendbirthann BOOLEAN, sendtime TEXT);
CREATE TABLE notificationsetting (createmessage TEXT, welcomemessage TEXT, expiremessage TEXT, paymentmessage TEXT, birthdaymessage TEXT, anniversarymessage TEXT, daysorcredit INTEGER, numoftime INTEGER, createaudio TEXT, welcomeaudio TEXT, expireaudio TEXT, paymentaudio TEXT, birthdayaudio TEXT, anniversaryaudio TEXT);
CREATE TABLE AutoReplySettings (ActiveValidDays BOOLEAN, ActiveSMSCredit BOOLEAN, ValidDays INTEGER DEFAULT 0, SMSCredit INTEGER DEFAULT 0, WelcomeMsgDate TEXT, WelcomeMsgCredit TEXT, ValidityExpMsg TEXT, CreditExpMsg TEXT, welcomeaudio TEXT, validityaudio TEXT, creditaudio TEXT);
CREATE TABLE smscount (entrydate TEXT, counter INTEGER);
CREATE TABLE ReminderEntry (clientphone TEXT, todaydate TEXT, send TEXT, messagetype TEXT);
CREATE TABLE scriptinfo (scriptname TEXT, lasttrade REAL, change REAL, lasttradetime TEXT, openprice REAL, dayhigh REAL, daylow REAL, prevclose REAL, volume REAL);
