''' <summary>
''' Declares the ANSI kernel32 SetCurrentDirectory call, which changes the process's working
''' directory and returns nonzero on success.
''' </summary>
Module modDirectory
  Declare Function SetCurrentDirectory Lib "kernel32" Alias _
    "SetCurrentDirectoryA" (ByVal lpPathName As String) As Integer

End Module
