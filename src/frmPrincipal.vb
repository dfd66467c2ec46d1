Imports System.Data.OleDb
Imports UtilidadesNet
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    Dim ConnectionHelper As ConexionNet
    Dim UtilityHelper As Utilidades1Net
    Friend WithEvents objPanel_formapago As PanelTactil2017.ObjetoPanel
    Dim SelectedId As String
    Dim SelectedName As String
    Dim ImageName As String
    Dim ColorValue As String

    Dim ActiveTextBox As TextBox

    ''' <summary>
    ''' Holds the personalisation database's connection: the one passed to New, or the one that
    ''' ConexionNet opens for the standalone New. Every helper built in New uses this same object.
    ''' </summary>
    Dim MainConnection As OleDbConnection
    Dim ReportsConnection As OleDbConnection

    Dim _resizer As RedimensionarNet
    Dim _colorizer As ColorearNet
    Dim DiscoName As String
    Dim ProcessorName As String
    Dim SavedWidth As Double
    Dim SavedHeight As Double

    Dim TranslationLanguage As String
    Dim PcKey As String
    Dim DatabaseName As String
    Dim _translator As IdiomasNet

    ''' <summary>
    ''' Shadows hides the inherited Control.DefaultBackColor and DefaultForeColor, so inside this
    ''' class these names refer to these private fields, not the framework defaults.
    ''' </summary>
    Private Shadows DefaultBackColor As Color
    Private Shadows DefaultForeColor As Color

    Public color_padre As Color
    Public color_resalto As Color
    Public color_boton As Color
    Public color_marcoboton As Color
    Public color_hijo As System.Drawing.Color
    Public color_letra As System.Drawing.Color
    Public color_cajatexto As System.Drawing.Color
    Public color_foco As System.Drawing.Color
    Public color_barra As System.Drawing.Color

    ''' <summary>
    ''' Stores the caller's connection and settings, builds the helpers that depend on them, then
    ''' opens the report connection and starts the window.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)

        CardFlag = 0
        EditMode = ""
        ValidationHelper = New ComprobacionesNet
        MainConnection = conexion
        ConnectionHelper = New ConexionNet(MainConnection)
        DiscoName = disco
        ProcessorName = proc
        ' The colour key joins the assembly name, a resource string and the namespace-qualified
        ' type name. Two forms with the same class name in different namespaces therefore get
        ' separate keys.
        _colorizer = New ColorearNet(MainConnection, DiscoName, ProcessorName, Reflection.Assembly.GetExecutingAssembly().GetName().Name & Global.Resources.StringTable.ReadString(3878) & Me.GetType().ToString())

        ' The resizer is built on the same connection, disk name and processor name as the
        ' colourer.
        _resizer = New RedimensionarNet(MainConnection, DiscoName, ProcessorName)

        TranslationLanguage = idiomaTrad
        ' This is plain concatenation with no separator, so disco "D1" and proc "P2" give "D1P2".
        PcKey = DiscoName & ProcessorName

        ' These two calls come after MainConnection, DiscoName and ProcessorName are assigned, so
        ' they see the values passed to New.
        AbroConexionInformes()
        DatabaseName = obtenerNombreBD()

        ' This is called last, once every field above is set, so lanzarPrincipal runs with the
        ' connection, helpers, language and DatabaseName already in place.
        lanzarPrincipal()
    End Sub
End Class
