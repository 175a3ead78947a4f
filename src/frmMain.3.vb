Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unqualified calls to these names inside this class bind to these Shared members, not to the
    ''' Microsoft.VisualBasic functions of the same name.
    ''' </summary>
    Public Shared Function IsNumeric(ByVal Expression As Object) As Boolean
    End Function
    Public Shared Function StrReverse(ByVal Expression As String) As String
    End Function
    Public Shared Function Left(ByVal str As String, ByVal Length As Integer) As String
    End Function
    Public Shared Function Mid(ByVal str As String, ByVal Start As Integer, Optional ByVal Length As Integer = 1) As String
    End Function
    Public Shared Function Len(ByVal Expression As String) As Integer
    End Function
End Class
