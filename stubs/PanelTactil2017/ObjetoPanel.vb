' Stand-in for the maker's panel object PanelTactil2017.ObjetoPanel: one button of a PanelTactil,
' holding a value. A press raises ClickBoton with the object itself.
Namespace Global.PanelTactil2017

    Public Class ObjetoPanel
        Inherits Button

        Public Delegate Sub ClickBotonEventHandler(ByVal sender As Object, ByVal contenedor As ObjetoPanel)
        Public Event ClickBoton As ClickBotonEventHandler

        Public Property Valor As Object

        ''' <summary>Kept for the object's picture; the panels of this program show none.</summary>
        Public Property ModoTamañoImagenPictureBox As PictureBoxSizeMode

        Public Sub New()
            FlatStyle = FlatStyle.Flat
        End Sub

        Public Property TextoLabel As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property AlineacionTextoLabel As ContentAlignment
            Get
                Return TextAlign
            End Get
            Set(value As ContentAlignment)
                TextAlign = value
            End Set
        End Property

        Public Property FuenteLabel As Font
            Get
                Return Font
            End Get
            Set(value As Font)
                Font = value
            End Set
        End Property

        Public Property ColorBoton As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property ColorMarcoBoton As Color
            Get
                Return FlatAppearance.BorderColor
            End Get
            Set(value As Color)
                FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property ColorLetraBoton As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ClickBoton(Me, Me)
        End Sub

    End Class

End Namespace
