' Stand-in for UtilidadesNet.ConexionNet, the maker's database helper. It runs its SQL through
' the OleDbConnection stand-in, on SQLite.
Imports System.Data.OleDb
Imports Mono.Data.Sqlite

Namespace Global.UtilidadesNet

    Public Class ConexionNet

        Public _conexion As OleDbConnection

        Public Sub New(ByVal conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>Opens the personalization database beside the program.</summary>
        Public Shared Function AbrirConexion() As ConexionNet
            Dim conexion As New OleDbConnection(RecursosTextos.Proveedor & Application.StartupPath & "\Personalizacion.mdb")
            conexion.Open()
            Return New ConexionNet(conexion)
        End Function

        ''' <summary>Runs the SQL as it is given; values, if any, fill its ? marks in order.</summary>
        Public Function ConsultaBD_DataTableReader(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTableReader
            Dim tabla As New DataTable()
            Using adaptador As New SqliteDataAdapter(Comando(sql, valores))
                adaptador.Fill(tabla)
            End Using
            Return tabla.CreateDataReader()
        End Function

        ''' <summary>
        ''' Adds a row to the table and sets its fields from the list "FIELD = value, ..." it is
        ''' handed. The maker's further arguments are not used here.
        ''' </summary>
        Public Function Insert_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal ParamArray otros() As Object) As Integer
            Ejecutar("INSERT INTO " & tabla & " DEFAULT VALUES")
            Return Ejecutar("UPDATE " & tabla & " SET " & campos & " WHERE ROWID = last_insert_rowid()")
        End Function

        ''' <summary>
        ''' Sets the fields "FIELD = value, ..." in the rows that match the condition, or in every
        ''' row when it is empty. The maker's further arguments are not used here.
        ''' </summary>
        Public Function Update_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal otro1 As String, ByVal otro2 As Boolean, ByVal condicion As String, ByVal ParamArray otros() As Object) As Integer
            Return Ejecutar("UPDATE " & tabla & " SET " & campos & If(condicion = "", "", " WHERE " & condicion))
        End Function

        ''' <summary>Deletes the rows of the table that match the condition.</summary>
        Public Function Delete_BD_Local(ByVal tabla As String, ByVal condicion As String) As Integer
            Return Ejecutar("DELETE FROM " & tabla & " WHERE " & condicion)
        End Function

        Private Function Ejecutar(ByVal sql As String) As Integer
            Using orden As SqliteCommand = Comando(sql, New Object() {})
                Return orden.ExecuteNonQuery()
            End Using
        End Function

        Private Function Comando(ByVal sql As String, ByVal valores() As Object) As SqliteCommand
            Dim orden As New SqliteCommand(sql, _conexion.Sqlite)
            For Each valor As Object In valores
                orden.Parameters.Add(New SqliteParameter() With {.Value = valor})
            Next
            Return orden
        End Function

    End Class

End Namespace
