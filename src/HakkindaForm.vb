''' <summary>
''' The About box: the program's title, version and copyright, as My.Application.Info reads them
''' from the assembly.
''' </summary>
Public Class HakkindaForm

    Private Sub HakkindaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version)
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub
End Class
