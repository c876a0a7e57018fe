' The form's jobs, each driven as a user would through the form that the program's start builds.
Imports System.IO
Imports System.Reflection
Module PruebasFormulario
    ''' <summary>
    ''' Calls the grid's protected OnCellClick for column 0 of the given row, so the form's
    ''' CellClick handler runs as it would after a mouse click.
    ''' </summary>
    Sub PulsarFila(formulario As frm_Incidencias, fila As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(formulario.grid_Incidencias, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    ''' <summary>
    ''' Label24 shows the date panel first; PerformClick raises Click only on a button that can be
    ''' selected, so a hidden or disabled cmdMostrarIncidencias would be skipped without error.
    ''' </summary>
    Sub Listar(formulario As frm_Incidencias, desde As Date, hasta As Date)
        Pulsar(formulario.Label24)
        formulario.calendar1.SelectionStart = desde
        formulario.calendar2.SelectionStart = hasta
        formulario.cmdMostrarIncidencias.PerformClick()
    End Sub

    ''' <summary>
    ''' Checks the state right after start, including fecha_hasta, which starting must write as
    ''' today plus one year in yyyy-MM-dd text; Consultar opens its own connection to the same file,
    ''' so it sees only what was stored.
    ''' </summary>
    Public Sub PruebaArranque()
        Dim formulario As frm_Incidencias = Abrir()
        Comprobar(formulario.Visible AndAlso formulario.grid_Incidencias.Visible, "form or grid not shown")
        Comprobar(Not formulario.frRangoFechas.Visible AndAlso formulario.Frame4.Visible, "start panels")
        Comprobar(formulario.obtenerNombreBD = "INCIDENCIAS", "database name " & formulario.obtenerNombreBD)
        Comprobar(Consultar("SELECT fecha_hasta FROM configuracion") = Format(Date.Now.AddYears(1), "yyyy-MM-dd"), "fecha_hasta not written")
    End Sub

    Public Sub PruebaListaEntreFechas()
        Dim formulario As frm_Incidencias = Abrir()
        Pulsar(formulario.Label24)
        Comprobar(formulario.frRangoFechas.Visible, "date panel not shown")
        Listar(formulario, #12/1/2026#, #12/10/2026#)
        Dim grid As DataGridView = formulario.grid_Incidencias
        Comprobar(grid.Rows.Count = 3 AndAlso formulario.ConstruccionIncidencia(2) = "Cambio de precio", "rows " & grid.Rows.Count)
        ' Names are lower-cased so their case does not matter, and they are joined in the Columns
        ' collection's order, not the order shown on screen.
        Dim visibles As String = String.Join(",", grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) LCase(c.Name)))
        Comprobar(visibles = "fecha,hora,descripcion", "visible columns " & visibles)
        Comprobar(Not formulario.frRangoFechas.Visible, "date panel still shown")
    End Sub

    Public Sub PruebaDetalle()
        Dim formulario As frm_Incidencias = Abrir()
        Listar(formulario, #12/1/2026#, #1/31/2027#)
        PulsarFila(formulario, 0)
        Comprobar(formulario.txtFecha.Text = "01/12/2026" AndAlso formulario.txtDescripcion.Text = "Cambio de datos de un cliente", "date or description")
        Comprobar(formulario.txtQuien.Text = "Ana García López", "author " & formulario.txtQuien.Text)
        Comprobar(formulario.lblDato1.Text = "Teléfono" AndAlso formulario.txtDato1_New.Text = "913456789" AndAlso formulario.frDato3.Visible, "changed fields")
        Comprobar(formulario.txtObservacion.Text = "Pedido por el cliente", "remark")
        PulsarFila(formulario, 2)
        Comprobar(formulario.txtQuien.Text = "Luis Martín Pérez" AndAlso formulario.frDato1.Visible AndAlso Not formulario.frDato2.Visible, "one changed field")
        ' No author (NULL) and author 0 both read as unknown; no changed field hides every panel.
        PulsarFila(formulario, 1)
        Comprobar(formulario.txtQuien.Text = "Desconocido" AndAlso Not formulario.frDato1.Visible AndAlso Not formulario.frDato3.Visible, "NULL author or fields")
        PulsarFila(formulario, 3)
        Comprobar(formulario.txtQuien.Text = "Desconocido", "author 0")
    End Sub

    ''' <summary>
    ''' The first zoom button must make the form and grid a tenth smaller, allowing 1 and 2 pixels
    ''' for rounding: a 1000 wide form becomes 900 and an 800 grid becomes 720. A form opened next
    ''' must start at that same size.
    ''' </summary>
    Public Sub PruebaZoomGuardaTamaño()
        Dim formulario As frm_Incidencias = Abrir()
        Dim ancho As Integer = formulario.Width, anchoGrid As Integer = formulario.grid_Incidencias.Width
        formulario.fr_Zoom1.PerformClick()
        Comprobar(Math.Abs(formulario.Width - ancho * 0.9) <= 1 AndAlso Math.Abs(formulario.grid_Incidencias.Width - anchoGrid * 0.9) <= 2, "not reduced")
        Dim siguiente As frm_Incidencias = Abrir()
        Comprobar(siguiente.Width = formulario.Width AndAlso siguiente.grid_Incidencias.Width = formulario.grid_Incidencias.Width, "size not kept at next start")
    End Sub

    ''' <summary>
    ''' The second zoom button must change the palette and keep it for the next form; after four
    ''' clicks in all the colour must be back where it began, so the form must cycle through exactly
    ''' four palettes.
    ''' </summary>
    Public Sub PruebaColores()
        Dim formulario As frm_Incidencias = Abrir()
        Dim inicial As Color = formulario.cmd_Salir.BackColor
        formulario.fr_Zoom2.PerformClick()
        Dim segundo As Color = formulario.cmd_Salir.BackColor
        Comprobar(segundo <> inicial, "palette not changed")
        Comprobar(Abrir().cmd_Salir.BackColor = segundo, "palette not kept at next start")
        For vez As Integer = 1 To 3
            formulario.fr_Zoom2.PerformClick()
        Next
        Comprobar(formulario.cmd_Salir.BackColor = inicial, "palettes do not wrap")
    End Sub

    ''' <summary>
    ''' Puts a script named xdg-open first on PATH, and the script appends its first argument to the
    ''' log file; help must open two existing files, the page and the text beside it. PATH stays
    ''' changed for the tests that run after this one.
    ''' </summary>
    Public Sub PruebaAyuda()
        Dim carpeta As String = Path.Combine(Path.GetTempPath, "xdg-incidencias")
        Directory.CreateDirectory(carpeta)
        Dim registro As String = Path.Combine(carpeta, "abiertos")
        ' Stale lines from an earlier run would spoil the count of two; File.Delete does nothing
        ' when the file is absent.
        File.Delete(registro)
        File.WriteAllText(Path.Combine(carpeta, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & registro & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(carpeta, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", carpeta & ":" & Environment.GetEnvironmentVariable("PATH"))
        Abrir().cmd_Ayuda.PerformClick()
        ' Process.Start does not wait, so the log is polled up to 50 times at 100 ms each, 5
        ' seconds in all.
        For espera As Integer = 1 To 50
            If File.Exists(registro) AndAlso File.ReadAllLines(registro).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim abiertos() As String = File.ReadAllLines(registro)
        Comprobar(abiertos.Length = 2 AndAlso abiertos.All(Function(f) File.Exists(f)), "opened " & String.Join(";", abiertos))
        Comprobar(abiertos.Any(Function(f) f.EndsWith("/Ayuda/incidencias.html")) AndAlso abiertos.Any(Function(f) f.EndsWith("/Ayuda/Incidencias.txt")), "help files")
    End Sub

    ''' <summary>
    ''' Bandera must open exactly one frm_Principal, because Single throws otherwise. English is
    ''' only selected if traducciones holds that language; otherwise Guardar saves nothing and the
    ''' last check fails.
    ''' </summary>
    Public Sub PruebaIdioma()
        Dim formulario As frm_Incidencias = Abrir()
        Pulsar(formulario.Bandera)
        Dim regional As ConfRegional.frm_Principal = Application.OpenForms.OfType(Of ConfRegional.frm_Principal).Single
        regional.lstIdiomas.SelectedItem = "English"
        regional.cmdGuardar.PerformClick()
        Comprobar(formulario.cmd_Salir.Text = "Salir", "open form changed")
        Comprobar(Abrir().cmd_Salir.Text = "Exit", "not translated at next start")
    End Sub

    ''' <summary>
    ''' Has no checks: it passes when the click raises nothing, which needs the recording that the
    ''' form's LocucionVoz1 names.
    ''' </summary>
    Public Sub PruebaEscuchar()
        ' Play throws when the recording is not found under the startup folder.
        Abrir().LocucionVoz1.cmdLocucion.PerformClick()
    End Sub

    Public Sub PruebaTitulo()
        Dim formulario As frm_Incidencias = Abrir()
        formulario.ImagenTitulo.PerformClick()
        Comprobar(formulario.lblDll.Visible AndAlso formulario.lblDll.Text = "Incidencias", "assembly name")
    End Sub

    ''' <summary>
    ''' Instance must give back the same form while it lives and a new one once that form is closed
    ''' by Salir or by Close. Each form is shown first, because PerformClick does nothing on a
    ''' hidden button.
    ''' </summary>
    Public Sub PruebaInstancia()
        Dim conexion = Utilidades.ConexionBD.AbrirConexion._conexion
        Dim tamaño As New Utilidades.Redimensionar(conexion, "DISCO1", "CPU1")
        Dim primera As frm_Incidencias = frm_Incidencias.Instance(conexion, "DISCO1", "CPU1", tamaño, "Español")
        Comprobar(frm_Incidencias.Instance(conexion, "DISCO1", "CPU1", tamaño, "Español") Is primera, "second form made")
        primera.Show()
        primera.cmd_Salir.PerformClick()
        Dim segunda As frm_Incidencias = frm_Incidencias.Instance(conexion, "DISCO1", "CPU1", tamaño, "Español")
        Comprobar(segunda IsNot primera, "Salir kept the form")
        segunda.Show()
        segunda.Close()
        Comprobar(frm_Incidencias.Instance(conexion, "DISCO1", "CPU1", tamaño, "Español") IsNot segunda, "closing kept the form")
        ' Over an Access connection the form writes its date with the Access pattern.
        Dim access = Activator.CreateInstance(conexion.GetType, "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "/Incidencias.db")
        access.Open()
        ' The form is never shown, so its constructor alone must write the date.
        Dim sobreAccess As New frm_Incidencias(access, "DISCO1", "CPU1", New Utilidades.Redimensionar(access, "DISCO1", "CPU1"), "Español")
        ' Concatenating '' makes SQLite return the stored value as text, so the exact characters
        ' written are compared.
        Dim escrita As String = Consultar("SELECT fecha_hasta || '' FROM configuracion")
        Comprobar(escrita = Format(Date.Now.AddYears(1), "MM/dd/yyyy"), "Access date " & escrita)
    End Sub

    ''' <summary>
    ''' Simulates a drag through the protected resize events: the form must keep the dragged width
    ''' and the grid must follow by the same ratio, so with a 1000 wide form and an 800 grid, a
    ''' width of 900 gives 720, within 2 pixels.
    ''' </summary>
    Public Sub PruebaArrastrarTamaño()
        Dim formulario As frm_Incidencias = Abrir()
        Dim ancho As Integer = formulario.Width, anchoGrid As Integer = formulario.grid_Incidencias.Width
        Dim metodo As Func(Of String, MethodInfo) = Function(nombre) GetType(Form).GetMethod(nombre, BindingFlags.NonPublic Or BindingFlags.Instance)
        metodo("OnResizeBegin").Invoke(formulario, {EventArgs.Empty})
        formulario.Width = ancho - 100
        metodo("OnResizeEnd").Invoke(formulario, {EventArgs.Empty})
        Comprobar(formulario.Width = ancho - 100 AndAlso Math.Abs(formulario.grid_Incidencias.Width - anchoGrid * (ancho - 100) / ancho) <= 2, "drag " & formulario.grid_Incidencias.Width)
    End Sub
End Module
