' Translates the texts of a form into the language chosen in the configuration.
Imports System.Data.OleDb
Namespace Utilidades
    Public Class Idiomas
        Public Sub TraducirFormulario(conexion As OleDbConnection, formulario As Form)
            Dim conexionBD As New ConexionBD(conexion)
            Dim idioma As DataTableReader = conexionBD.ConsultaBD_DataTableReader(My.Resources.str4931)
            ' Only the first row of the configuration query counts; with no row, or a NULL
            ' language, the form keeps its own texts.
            If Not idioma.Read OrElse IsDBNull(idioma(My.Resources.str4986)) Then Exit Sub
            Dim comando As OleDbCommand = ConexionBD.NuevoComando(conexion, "SELECT control, texto FROM traducciones WHERE idioma = ? AND formulario = ?", idioma(My.Resources.str4986), formulario.Name)
            Dim textos As New DataTable
            Dim adaptador As New OleDbDataAdapter(comando)
            adaptador.Fill(textos)
            For Each texto As DataRow In textos.Rows
                ' Find searches nested controls too, so every control with that Name, at any
                ' depth, takes the text; a row naming no control changes nothing.
                For Each control As Control In formulario.Controls.Find(CStr(texto("control")), True)
                    control.Text = CStr(texto("texto"))
                Next
            Next
        End Sub
    End Class
End Namespace
