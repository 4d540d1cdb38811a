''' <summary>
''' Shows the program's product name and version in the window's label when the window loads.
''' </summary>
Public Class About_Frm

    Private Sub About_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nom et version du programme
        NameSoft_Lbl.Text = My.Application.Info.ProductName & " version " & My.Application.Info.Version.ToString
    End Sub

End Class
