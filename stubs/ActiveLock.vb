' Stand-in for the ActiveLock licence control (ActiveX, interop assembly Axactivelock1884) that
' Dialog, Dialog1 and Dialog2 place on their forms. It keeps an honest record of the trial in the
' plain text file ActiveLock.txt beside the program: line 1 the first use, line 2 the uses so far,
' line 3 the last run. The first control that ends its initialisation in a process counts that
' start as one use and saves the record; later controls in the same process read the same values.
' Registration always refuses: no key is made or accepted here, so Dialog's 50-use, 15-day and
' clock-back rules always apply.

Namespace Global.Axactivelock1884

    ''' <summary>
    ''' Arguments of the Registration event.
    ''' </summary>
    Public Class __ActiveLock_RegistrationEvent
        Public wasSuccessful As Boolean

        Public Sub New(ByVal wasSuccessful As Boolean)
            Me.wasSuccessful = wasSuccessful
        End Sub
    End Class

    Public Class AxActiveLock
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Const RecordName As String = "ActiveLock.txt"

        ' One reading of the record per process, shared by every control.
        Private Shared sLock As New Object
        Private Shared sRead As Boolean
        Private Shared sFirstUse As Date
        Private Shared sCounter As Integer
        Private Shared sLastRun As Date

        Public Event Registration(ByVal sender As Object, ByVal e As __ActiveLock_RegistrationEvent)

        ''' <summary>
        ''' The ActiveX state the designer stores; there is none here, so Nothing is accepted.
        ''' </summary>
        Public Property OcxState As System.Windows.Forms.AxHost.State

        ''' <summary>
        ''' The previous run's date and time as the record held it when this process started
        ''' (the first use on the very first run). A value later than now means the clock was set
        ''' back.
        ''' </summary>
        Public ReadOnly Property LastRunDate As Date
            Get
                ReadRecord()
                Return sLastRun
            End Get
        End Property

        ''' <summary>
        ''' Uses so far, this start included.
        ''' </summary>
        Public ReadOnly Property Counter As Integer
            Get
                ReadRecord()
                Return sCounter
            End Get
        End Property

        ''' <summary>
        ''' The day of the trial: 1 on the day of the first use, 16 fifteen days later.
        ''' </summary>
        Public ReadOnly Property UsedDays As Integer
            Get
                ReadRecord()
                Return CInt(DateDiff(DateInterval.Day, sFirstUse.Date, Now.Date)) + 1
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ReadRecord()
        End Sub

        ''' <summary>
        ''' Tries a registration key. There is no key that registers: Registration is raised with
        ''' wasSuccessful False.
        ''' </summary>
        Public Sub Register(ByVal key As String)
            RaiseEvent Registration(Me, New __ActiveLock_RegistrationEvent(False))
        End Sub

        ''' <summary>
        ''' Drops the registration. Nothing is ever registered, so there is nothing to remove and the
        ''' trial record is left as it is.
        ''' </summary>
        Public Sub Unregister()
        End Sub

        ''' <summary>
        ''' Reads the record once per process, counts this start as one use and saves it. The saved
        ''' last run never goes back in time, so a clock set back is still seen on later runs. A
        ''' record that cannot be read or saved counts as spent (past 50 uses and 15 days) and is
        ''' not overwritten.
        ''' </summary>
        Private Shared Sub ReadRecord()
            SyncLock sLock
                If sRead Then Exit Sub
                sRead = True

                Dim started As Date = Now
                Try
                    Dim file As String = System.IO.Path.Combine(Application.StartupPath, RecordName)
                    If System.IO.File.Exists(file) Then
                        Dim lines() As String = System.IO.File.ReadAllLines(file)
                        sFirstUse = Date.Parse(lines(0), System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.RoundtripKind)
                        sCounter = Integer.Parse(lines(1), System.Globalization.CultureInfo.InvariantCulture)
                        sLastRun = Date.Parse(lines(2), System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.RoundtripKind)
                    Else
                        sFirstUse = started
                        sCounter = 0
                        sLastRun = started
                    End If

                    sCounter += 1
                    Dim saved As Date = sLastRun
                    If started > saved Then saved = started
                    System.IO.File.WriteAllLines(file, New String() { _
                        sFirstUse.ToString("o", System.Globalization.CultureInfo.InvariantCulture), _
                        sCounter.ToString(System.Globalization.CultureInfo.InvariantCulture), _
                        saved.ToString("o", System.Globalization.CultureInfo.InvariantCulture)})
                Catch ex As Exception
                    sFirstUse = started.AddDays(-15)
                    sCounter = 51
                    sLastRun = started
                End Try
            End SyncLock
        End Sub
    End Class
End Namespace
