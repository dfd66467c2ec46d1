' Stand-in for the maker's help button BotonAyuda: a press opens the address in WebAyuda with the
' desktop's opener, xdg-open (Mono does not open addresses by shell execute here).
Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Public Sub New()
            Text = "Ayuda"
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Process.Start("xdg-open", """" & WebAyuda & """")
        End Sub

    End Class

End Namespace
