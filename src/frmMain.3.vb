Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unqualified calls to these names inside this class bind to these Shared members, not to the
    ''' Microsoft.VisualBasic functions of the same name.
    ''' </summary>
    Public Shared Function IsNumeric(ByVal Expression As Object) As Boolean
        Return Information.IsNumeric(Expression)
    End Function
    Public Shared Function StrReverse(ByVal Expression As String) As String
        Return Strings.StrReverse(Expression)
    End Function
    Public Shared Function Left(ByVal str As String, ByVal Length As Integer) As String
        Return Strings.Left(str, Length)
    End Function
    Public Shared Function Mid(ByVal str As String, ByVal Start As Integer, Optional ByVal Length As Integer = 1) As String
        Return Strings.Mid(str, Start, Length)
    End Function
    Public Shared Function Len(ByVal Expression As String) As Integer
        Return Strings.Len(Expression)
    End Function
End Class
