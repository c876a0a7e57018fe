' Paints a form with one of the program's palettes. The palette chosen for each form (clave) is
' kept per machine (disco and procesador).
Imports System.Data.OleDb
Namespace Utilidades
    Public Class Colorear
        ' Background of the dark panels and colour of the dark buttons; the first is the forms' own.
        Shared ReadOnly _paletas As Color()() = {
            New Color() {Color.FromArgb(48, 52, 56), Color.FromArgb(100, 106, 112)},
            New Color() {Color.FromArgb(28, 48, 78), Color.FromArgb(62, 96, 140)},
            New Color() {Color.FromArgb(30, 62, 46), Color.FromArgb(70, 116, 90)},
            New Color() {Color.FromArgb(70, 36, 36), Color.FromArgb(128, 72, 72)}}
        Dim _conexion As OleDbConnection
        Dim _disco As String, _procesador As String, _clave As String
        Dim _indice As Integer

        Public Sub New(conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
            _conexion = conexion
            _disco = disco
            _procesador = proc
            _clave = clave
            Dim datos As New DataTable
            Dim adaptador As New OleDbDataAdapter(ConexionBD.NuevoComando(_conexion, "SELECT indice FROM colores WHERE disco = ? AND procesador = ? AND clave = ?", _disco, _procesador, _clave))
            adaptador.Fill(datos)
            If datos.Rows.Count > 0 Then _indice = CInt(datos.Rows(0)("indice")) Mod _paletas.Length
        End Sub

        Public Sub ColorearFormulario(formulario As Control)
            For Each control As Control In formulario.Controls
                If control.BackColor.GetBrightness < 0.5 Then
                    If TypeOf control Is Button Then
                        control.BackColor = _paletas(_indice)(1)
                    ElseIf TypeOf control Is Panel Then
                        control.BackColor = _paletas(_indice)(0)
                    End If
                End If
                ColorearFormulario(control)
            Next
        End Sub

        ''' <summary>
        ''' Moves to the next palette, back to the first after the last, and keeps the choice.
        ''' </summary>
        Public Sub AumentarIndicecol()
            _indice = (_indice + 1) Mod _paletas.Length
            Dim comando As OleDbCommand = ConexionBD.NuevoComando(_conexion, "UPDATE colores SET indice = ? WHERE disco = ? AND procesador = ? AND clave = ?", _indice, _disco, _procesador, _clave)
            If comando.ExecuteNonQuery = 0 Then ConexionBD.NuevoComando(_conexion, "INSERT INTO colores (indice, disco, procesador, clave) VALUES (?, ?, ?, ?)", _indice, _disco, _procesador, _clave).ExecuteNonQuery()
        End Sub
    End Class
End Namespace
