Partial Class PrintFormEdit

    'PLACEHOLDER: to be written
    Private Sub InitializeComponent()
    End Sub

End Class
