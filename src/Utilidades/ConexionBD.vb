' Reads and writes the program's database through one OleDbConnection.
Imports System.Data.OleDb
Namespace Utilidades
    Public Class ConexionBD
        Public _conexion As OleDbConnection

        Public Sub New(conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>
        ''' Opens the database file in the startup folder, the same one that ObtenerDisco_Procesador reads.
        ''' </summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Dim conexion As New OleDbConnection(My.Resources.str149 & Application.StartupPath & My.Resources.str242)
            conexion.Open()
            Return New ConexionBD(conexion)
        End Function

        Public Function ConsultaBD_DataTable(sql As String) As DataTable
            Dim tabla As New DataTable
            Dim adaptador As New OleDbDataAdapter(sql, _conexion)
            adaptador.Fill(tabla)
            Return tabla
        End Function

        Public Function ConsultaBD_DataTableReader(sql As String) As DataTableReader
            Return ConsultaBD_DataTable(sql).CreateDataReader
        End Function

        ''' <summary>
        ''' A command whose ? marks take the values given, in their order.
        ''' </summary>
        Public Shared Function NuevoComando(conexion As OleDbConnection, sql As String, ParamArray valores() As Object) As OleDbCommand
            Dim comando As New OleDbCommand(sql, conexion)
            For Each valor As Object In valores
                comando.Parameters.AddWithValue("valor", valor)
            Next
            Return comando
        End Function

        Public Function GrabacionBD(sql As String) As Integer
            Dim comando As New OleDbCommand(sql, _conexion)
            Return comando.ExecuteNonQuery
        End Function
    End Class
End Namespace
