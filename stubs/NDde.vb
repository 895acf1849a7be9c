' Stand-in for the NDde library's DDE client: frmMain only declares a field of this type and
' calls none of its members, so the type is empty.
Namespace Global.NDde.Client
    Public Class DdeClient
    End Class
End Namespace
