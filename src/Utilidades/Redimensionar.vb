' Sizes the program's forms for this machine (disco and procesador) and opens the help.
Imports System.Data.OleDb
Namespace Utilidades
    Public Class Redimensionar
        Dim _conexion As OleDbConnection
        Dim _disco As String, _procesador As String

        Public Sub New(conexion As OleDbConnection, ByVal disco As String, ByVal proc As String)
            _conexion = conexion
            _disco = disco
            _procesador = proc
        End Sub

        ''' <summary>
        ''' The size saved for this machine, or the screen's working area when none is saved yet.
        ''' </summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            Dim datos As New DataTable
            Dim adaptador As New OleDbDataAdapter(ConexionBD.NuevoComando(_conexion, "SELECT ancho, alto FROM dimensiones WHERE disco = ? AND procesador = ?", _disco, _procesador))
            adaptador.Fill(datos)
            If datos.Rows.Count > 0 Then
                ancho = CDbl(datos.Rows(0)("ancho"))
                alto = CDbl(datos.Rows(0)("alto"))
            Else
                ancho = Screen.PrimaryScreen.WorkingArea.Width
                alto = Screen.PrimaryScreen.WorkingArea.Height
            End If
        End Sub

        ''' <summary>
        ''' Scales the position, size and font of every control by the change from the old size to the
        ''' new one, and gives the form the new size unless it is maximised. guardar keeps the new size
        ''' as this machine's.
        ''' </summary>
        Public Sub CambiarTamaño(formulario As Form, ByVal anchoAnt As Double, ByVal altoAnt As Double, ByVal anchoNuevo As Double, ByVal altoNuevo As Double, ByVal guardar As Boolean)
            Dim fx As Double = anchoNuevo / anchoAnt
            Dim fy As Double = altoNuevo / altoAnt
            formulario.SuspendLayout()
            For Each control As Control In formulario.Controls
                EscalarControl(control, fx, fy, Math.Min(fx, fy))
            Next
            If formulario.WindowState = FormWindowState.Normal Then formulario.Size = New Size(CInt(anchoNuevo), CInt(altoNuevo))
            formulario.ResumeLayout()
            If guardar Then
                If ConexionBD.NuevoComando(_conexion, "UPDATE dimensiones SET ancho = ?, alto = ? WHERE disco = ? AND procesador = ?", anchoNuevo, altoNuevo, _disco, _procesador).ExecuteNonQuery = 0 Then
                    ConexionBD.NuevoComando(_conexion, "INSERT INTO dimensiones (ancho, alto, disco, procesador) VALUES (?, ?, ?, ?)", anchoNuevo, altoNuevo, _disco, _procesador).ExecuteNonQuery()
                End If
            End If
        End Sub

        ' The children go first, while their parent still has its old font: a child whose font is
        ' only inherited is scaled once, through its own font.
        Private Sub EscalarControl(control As Control, fx As Double, fy As Double, factorLetra As Double)
            For Each hijo As Control In control.Controls
                EscalarControl(hijo, fx, fy, factorLetra)
            Next
            control.SetBounds(CInt(control.Left * fx), CInt(control.Top * fy), CInt(control.Width * fx), CInt(control.Height * fy))
            control.Font = New Font(control.Font.FontFamily, CSng(control.Font.Size * factorLetra), control.Font.Style)
        End Sub

        ''' <summary>
        ''' Makes the form a tenth smaller and keeps that size for this machine.
        ''' </summary>
        Public Sub ReducirResolucion(formulario As Form)
            CambiarTamaño(formulario, formulario.Width, formulario.Height, formulario.Width * 0.9, formulario.Height * 0.9, True)
        End Sub

        ''' <summary>
        ''' Opens the help page, and the help file beside it when one is named, with the system's
        ''' default program.
        ''' </summary>
        Public Sub AbrirAyuda(ByVal fichero As String, ByVal ruta As String)
            Process.Start("xdg-open", """" & ruta & """")
            If fichero <> "" Then Process.Start("xdg-open", """" & IO.Path.Combine(IO.Path.GetDirectoryName(ruta), fichero) & """")
        End Sub
    End Class
End Namespace
