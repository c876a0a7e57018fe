' Regional settings: the user picks the language of the program's forms. The choice is saved in
' the configuration, where the forms read it when they start.
Imports System.Data.OleDb
Namespace ConfRegional
    Public Class frm_Principal
        Inherits Form
        Dim _conexion As OleDbConnection
        Dim _disco As String, _Procesador As String
        Friend WithEvents lstIdiomas As New ListBox
        Friend WithEvents cmdGuardar As New Button

        ''' <summary>
        ''' The list starts with the str356 resource text and then holds each distinct language
        ''' found in traducciones, in alphabetical order; idiomaTrad is selected when it equals one
        ''' of these entries.
        ''' </summary>
        Public Sub New(conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idiomaTrad As String)
            MyBase.New()
            _conexion = conexion
            _disco = disco
            _Procesador = proc
            Me.Name = "frm_Principal"
            Me.Text = "Idioma"
            Me.ClientSize = New Size(260, 220)
            lstIdiomas.SetBounds(10, 10, 240, 160)
            cmdGuardar.SetBounds(150, 180, 100, 30)
            cmdGuardar.Text = "Guardar"
            Me.Controls.AddRange(New Control() {lstIdiomas, cmdGuardar})

            lstIdiomas.Items.Add(My.Resources.str356)
            Dim idiomas As DataTableReader = New Utilidades.ConexionBD(_conexion).ConsultaBD_DataTableReader("SELECT DISTINCT idioma FROM traducciones ORDER BY idioma")
            While idiomas.Read
                lstIdiomas.Items.Add(idiomas("idioma"))
            End While
            lstIdiomas.SelectedItem = idiomaTrad
        End Sub

        Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
            If lstIdiomas.SelectedItem Is Nothing Then Exit Sub
            ' With nothing selected nothing is saved. The update only changes an existing
            ' configuracion row for this disco and procesador: with no such row nothing is stored,
            ' yet the form still closes. Forms already open keep their texts, and the choice shows
            ' only in forms translated later.
            Utilidades.ConexionBD.NuevoComando(_conexion, "UPDATE configuracion SET idioma = ? WHERE disco = ? AND procesador = ?", lstIdiomas.SelectedItem, _disco, _Procesador).ExecuteNonQuery()
            Me.Close()
        End Sub
    End Class
End Namespace
