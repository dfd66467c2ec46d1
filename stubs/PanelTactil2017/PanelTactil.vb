' Stand-in for the maker's touch-panel control PanelTactil2017.PanelTactil. It shows the objects
' of a list NumColumnasPanelInterno x NumFilasPanelInterno at a time, with arrows that move to the
' previous and the next page and a label that tells the page.
Namespace Global.PanelTactil2017

    Public Class PanelTactil
        Inherits UserControl

        Private ReadOnly _interno As New TableLayoutPanel() With {.Dock = DockStyle.Fill}
        Private ReadOnly _accion As New Label() With {.Dock = DockStyle.Bottom, .Height = 16, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly _flechaIzq As New Button() With {.Text = "<", .Dock = DockStyle.Left, .Width = 40}
        Private ReadOnly _flechaDer As New Button() With {.Text = ">", .Dock = DockStyle.Right, .Width = 40}
        Private _lista As New List(Of Object)
        Private _primero As Integer
        Private _colorActivado, _colorVisible, _flechaDerVisible, _flechaIzqVisible, _movimientoVisible As Boolean
        Private _colorFondoPanel, _colorLabelAccionPanel As Color

        Public Property MovimientoActivado As Boolean
        Public Property NumColumnasPanelInterno As Integer = 1
        Public Property NumFilasPanelInterno As Integer = 1

        Public Sub New()
            Controls.AddRange(New Control() {_interno, _accion, _flechaIzq, _flechaDer})
            AddHandler _flechaIzq.Click, Sub() Mover(-1)
            AddHandler _flechaDer.Click, Sub() Mover(1)
        End Sub

        ''' <summary>With ColorActivado the page label takes ColorLabelAccionPanel.</summary>
        Public Property ColorActivado As Boolean
            Get
                Return _colorActivado
            End Get
            Set(value As Boolean)
                Poner(_colorActivado, value)
            End Set
        End Property

        Public Property ColorLabelAccionPanel As Color
            Get
                Return _colorLabelAccionPanel
            End Get
            Set(value As Color)
                Poner(_colorLabelAccionPanel, value)
            End Set
        End Property

        ''' <summary>With ColorVisible the area of the objects takes ColorFondoPanel.</summary>
        Public Property ColorVisible As Boolean
            Get
                Return _colorVisible
            End Get
            Set(value As Boolean)
                Poner(_colorVisible, value)
            End Set
        End Property

        Public Property ColorFondoPanel As Color
            Get
                Return _colorFondoPanel
            End Get
            Set(value As Color)
                Poner(_colorFondoPanel, value)
            End Set
        End Property

        Public Property FlechaIzqVisible As Boolean
            Get
                Return _flechaIzqVisible
            End Get
            Set(value As Boolean)
                Poner(_flechaIzqVisible, value)
            End Set
        End Property

        Public Property FlechaDerVisible As Boolean
            Get
                Return _flechaDerVisible
            End Get
            Set(value As Boolean)
                Poner(_flechaDerVisible, value)
            End Set
        End Property

        ''' <summary>Shows the page label.</summary>
        Public Property MovimientoVisible As Boolean
            Get
                Return _movimientoVisible
            End Get
            Set(value As Boolean)
                Poner(_movimientoVisible, value)
            End Set
        End Property

        ''' <summary>Replaces what the panel shows with the list's objects, from its first page.</summary>
        Public Sub MostrarLista(ByVal lista As List(Of Object))
            _lista = lista
            _primero = 0
            MostrarPagina()
        End Sub

        Private Sub Poner(Of T)(ByRef campo As T, ByVal valor As T)
            campo = valor
            _interno.BackColor = If(_colorVisible, _colorFondoPanel, BackColor)
            _accion.BackColor = If(_colorActivado, _colorLabelAccionPanel, BackColor)
            _accion.Visible = _movimientoVisible
            _flechaIzq.Visible = _flechaIzqVisible
            _flechaDer.Visible = _flechaDerVisible
        End Sub

        Private Sub Mover(ByVal paginas As Integer)
            Dim primero As Integer = _primero + paginas * PorPagina()
            If MovimientoActivado AndAlso primero >= 0 AndAlso primero < _lista.Count Then
                _primero = primero
                MostrarPagina()
            End If
        End Sub

        Private Function PorPagina() As Integer
            Return NumColumnasPanelInterno * NumFilasPanelInterno
        End Function

        Private Sub MostrarPagina()
            _interno.SuspendLayout()
            _interno.Controls.Clear()
            _interno.ColumnStyles.Clear()
            _interno.RowStyles.Clear()
            _interno.ColumnCount = NumColumnasPanelInterno
            _interno.RowCount = NumFilasPanelInterno
            For columna As Integer = 1 To NumColumnasPanelInterno
                _interno.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / NumColumnasPanelInterno))
            Next
            For fila As Integer = 1 To NumFilasPanelInterno
                _interno.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / NumFilasPanelInterno))
            Next
            For indice As Integer = _primero To Math.Min(_lista.Count, _primero + PorPagina()) - 1
                Dim objeto As Control = DirectCast(_lista(indice), Control)
                objeto.Dock = DockStyle.Fill
                _interno.Controls.Add(objeto)
            Next
            _interno.ResumeLayout()
            _accion.Text = (_primero \ PorPagina() + 1) & " / " & Math.Max(1, Math.Ceiling(_lista.Count / PorPagina()))
        End Sub

    End Class

End Namespace
