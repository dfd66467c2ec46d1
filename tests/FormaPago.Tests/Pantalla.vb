Imports System.Reflection
Imports FormaPago
Imports PanelTactil2017

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives frmPrincipal the way its user does, behind the licence check.</summary>
Module Pantalla

    ' This PC, as General.sql seeds it, and colours of its scheme in Personalizacion.sql.
    Public Const Disco As String = "5E3A-91C4"
    Public Const Procesador As String = "BFEBFBFF000906EA"
    Public ReadOnly ColorTextBox As Color = Color.FromArgb(-1)
    Public ReadOnly ColorFoco As Color = Color.FromArgb(-8062)
    Public ReadOnly ColorResalto As Color = Color.FromArgb(-3152)

    ''' <summary>The standalone start up to the licence check: the window is built and Load raised.</summary>
    Function Iniciar() As frmPrincipal
        Dim ventana As New frmPrincipal()
        Lanzar(ventana, "OnLoad", EventArgs.Empty)
        Return ventana
    End Function

    ''' <summary>Raises an event of a control through its protected On… method.</summary>
    Sub Lanzar(ByVal control As Control, ByVal metodo As String, ByVal e As EventArgs)
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(control, New Object() {e})
    End Sub

    Sub Pulsar(ByVal control As Control)
        Lanzar(control, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The payment-method buttons on the touch panel, in the order shown.</summary>
    Function Objetos(ByVal ventana As frmPrincipal) As List(Of ObjetoPanel)
        Dim encontrados As New List(Of ObjetoPanel)
        Buscar(ventana.PanelTactil_FormaPago, encontrados)
        Return encontrados
    End Function

    Private Sub Buscar(ByVal control As Control, ByVal encontrados As List(Of ObjetoPanel))
        For Each hijo As Control In control.Controls
            If TypeOf hijo Is ObjetoPanel Then encontrados.Add(DirectCast(hijo, ObjetoPanel))
            Buscar(hijo, encontrados)
        Next
    End Sub

    ''' <summary>
    ''' Whether the control itself is set visible. Control.Visible answers False for every control
    ''' of a window that is not shown, so this reads Mono's own flag.
    ''' </summary>
    Function Visible(ByVal control As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(control))
    End Function

    ''' <summary>
    ''' Runs the action; the first other window that opens meanwhile (a modal notice, a message or
    ''' a dialog) is handed to the answer, as a user would answer it, and returned.
    ''' </summary>
    Function Responder(ByVal accion As Action, Optional ByVal respuesta As Action(Of Form) = Nothing) As Form
        Dim abierta As Form = Nothing
        Dim reloj As New Timer() With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each ventana As Form In Application.OpenForms
                                       If abierta Is Nothing AndAlso Not TypeOf ventana Is frmPrincipal AndAlso ventana.Visible Then
                                           abierta = ventana
                                           reloj.Stop()
                                           If respuesta Is Nothing Then ventana.Close() Else respuesta(ventana)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        accion()
        reloj.Dispose()
        Return abierta
    End Function

End Module
