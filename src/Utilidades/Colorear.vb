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
            Dim adaptador As New OleDbDataAdapter(NuevoComando("SELECT indice FROM colores WHERE disco = ? AND procesador = ? AND clave = ?"))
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
            Dim comando As OleDbCommand = NuevoComando("UPDATE colores SET indice = ? WHERE disco = ? AND procesador = ? AND clave = ?", _indice)
            If comando.ExecuteNonQuery = 0 Then NuevoComando("INSERT INTO colores (indice, disco, procesador, clave) VALUES (?, ?, ?, ?)", _indice).ExecuteNonQuery()
        End Sub

        Private Function NuevoComando(sql As String, ParamArray delante() As Object) As OleDbCommand
            Dim comando As New OleDbCommand(sql, _conexion)
            For Each valor As Object In delante
                comando.Parameters.AddWithValue("indice", valor)
            Next
            comando.Parameters.AddWithValue("disco", _disco)
            comando.Parameters.AddWithValue("procesador", _procesador)
            comando.Parameters.AddWithValue("clave", _clave)
            Return comando
        End Function
    End Class
End Namespace
