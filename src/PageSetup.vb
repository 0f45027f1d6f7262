'PLACEHOLDER: to be written
Public Class PageSetup
    Public Shared Sub pageSetup_Click(ByVal sender As Object, ByVal e As EventArgs, ByVal textControl As TXTextControl.TextControl)
    End Sub
End Class
