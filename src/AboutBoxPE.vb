Public NotInheritable Class AboutBoxPE

    Private Sub AboutBoxPE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty assembly title falls back to the assembly name with any extension stripped, so
        ' the caption always has a name after the prefix.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("О программе {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Dim strAppDesscription As String = "Петрологический процессор." & vbCrLf
        strAppDesscription &= "Все права защищены." & vbCrLf
        strAppDesscription &= " Распространяется свободно и бесплатно." & vbCrLf & "Присылайте свои замечания и отзывы по адресу author@petro-mail.example"
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' Version.ToString gives all four parts, for example 1.2.0.0.
        Me.LabelVersion.Text = String.Format("Версия {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = "© " & My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = strAppDesscription
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub lnklblSitePe_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnklblSitePe.LinkClicked
        Dim strCurrSitePe As String = CStr(e.Link.LinkData)
        strCurrSitePe = "http://www.petro-site.example/pe.html"
        ' Process.Start with an http address hands it to the system's default handler for that
        ' scheme.
        System.Diagnostics.Process.Start(strCurrSitePe)
    End Sub

End Class
