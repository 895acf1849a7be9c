''' <summary>
''' Declares Win32 startup and process-information structures with kernel32 entry points for
''' creating a process, waiting on a handle and closing it, and provides encrypt, which reverses the
''' order of the first 256 bytes of a file in place.
''' </summary>
Module modLicUtil
    Public Structure STARTUPINFO

        Dim cb As Long
        Dim lpReserved As String
        Dim lpDesktop As String
        Dim lpTitle As String
        Dim dwX As Long
        Dim dwY As Long
        Dim dwXSize As Long
        Dim dwYSize As Long
        Dim dwXCountChars As Long
        Dim dwYCountChars As Long
        Dim dwFillAttribute As Long
        Dim dwFlags As Long
        Dim wShowWindow As Integer
        Dim cbReserved2 As Integer
        Dim lpReserved2 As Long
        Dim hStdInput As Long
        Dim hStdOutput As Long
        Dim hStdError As Long

    End Structure

    Public Structure PROCESS_INFORMATION

        Dim hProcess As Long
        Dim hThread As Long
        Dim dwProcessID As Long
        Dim dwThreadID As Long

    End Structure
    Private Const NORMAL_PRIORITY_CLASS As Long = &H20&
    ''' <summary>
    ''' A timeout of -1 makes WaitForSingleObject wait with no time limit.
    ''' </summary>
    Private Const INFINITE As Long = -1&

    Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal _
            hHandle As Long, ByVal dwMilliseconds As Long) As Long
    Private Declare Function CreateProcessA Lib "kernel32" (ByVal _
                lpApplicationName As Long, ByVal lpCommandLine As String, _
                ByVal lpProcessAttributes As Long, ByVal lpThreadAttributes _
                As Long, ByVal bInheritHandles As Long, ByVal dwCreationFlags _
                As Long, ByVal lpEnvironment As Long, ByVal lpCurrentDirectory _
                As Long, ByVal lpStartupInfo As STARTUPINFO, ByVal lpProcessInformation As _
                PROCESS_INFORMATION) As Long
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As _
                Long) As Long

    Public Function encrypt(ByRef fileName As String)
        ' Random mode with a record length of Len(vbNullChar), which is 1, makes each FileGet and
        ' FilePut on file number 1 move exactly one byte.
        FileOpen(1, fileName, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(vbNullChar))
        Dim byteRead(0 To 255) As Byte
        Dim loopCount, byteCount As Short
        ' Record numbers are 1-based, so seeking to 1 rewinds to the first byte before each pass.
        FileSystem.Seek(1, 1)
        For byteCount = 0 To 255
            FileGet(1, byteRead(byteCount))
        Next byteCount
        FileSystem.Seek(1, 1)
        For byteCount = 0 To 255
            ' Writing index 255 minus byteCount turns bytes b0 to b255 into b255 to b0. Bytes
            ' after the 256th are left alone, and running encrypt twice restores the original
            ' order.
            FilePut(1, byteRead(255 - byteCount))
        Next
        Dim intFilenumbers(0) As Integer
        intFilenumbers(0) = 1
        FileClose(intFilenumbers)
    End Function

End Module
