' Stand-in for the text resources of the maker's library UtilidadesNet. The database files lie
' beside the program (Application.StartupPath).
Namespace Global.UtilidadesNet

    Public NotInheritable Class RecursosTextos

        Public Const Proveedor As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
        Public Const BD_GEN_INFORMES As String = "\Informes.mdb"
        Public Const Abrir_base As String = "Abrir base de datos"
        Public Const Filtro As String = "Todos los archivos (*.*)|*.*|Bases de datos Access (*.mdb)|*.mdb"
        Public Const DATOS_PC As String = "SELECT DISCO, PROCESADOR FROM DATOS_PC"
        Public Const DISCO As String = "DISCO"
        Public Const PROCESADOR As String = "PROCESADOR"

        Public Shared ReadOnly Property directorio_bases As String
            Get
                Return Application.StartupPath
            End Get
        End Property

        Public Shared ReadOnly Property Proveedor_BD_Generales As String
            Get
                Return Proveedor & Application.StartupPath & "\General.mdb"
            End Get
        End Property

    End Class

    Public NotInheritable Class RecursosTextosGenericos
        Public Const Español As String = "Español"
    End Class

    Public NotInheritable Class RecursosMensajes
        Public Const Mensaje As String = "Error: "
    End Class

End Namespace
