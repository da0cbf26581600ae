''' <summary>
''' Fills the About dialog's caption and labels from assembly metadata in My.Application.Info on
''' load, and closes the dialog when OK is clicked.
''' </summary>
Public NotInheritable Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty Title falls back to the assembly name, so the caption is never just "About ".
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            ' Drops the text after the last dot, so "Tools.Crypto" gives "Tools".
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        ' Two line breaks leave a blank line between the description and the appended feedback
        ' note.
        Me.TextBoxDescription.Text = My.Application.Info.Description & vbCrLf & vbCrLf _
            & "Your input and suggestions on making SFE a better app for you are very welcome and needed. Please pass on any comments and suggestions at the http://www.maker.example website or at the http://downloads.example/projects/file-encryptor/ download page  ;)"
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
