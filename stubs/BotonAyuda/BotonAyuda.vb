' Stand-in for the maker's help button BotonAyuda: a press opens the address in WebAyuda.
Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Public Sub New()
            Text = "Ayuda"
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Process.Start(WebAyuda)
        End Sub

    End Class

End Namespace
