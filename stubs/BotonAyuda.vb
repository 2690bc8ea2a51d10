' Stand-in for the maker's help button library BotonAyuda. The maker's help site can't be had, so a
' click only shows the address of the help page, WebAyuda.
Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Public Sub New()
            Text = "Ayuda"
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            MessageBox.Show(WebAyuda, Text)
        End Sub

    End Class

End Namespace
