' Runs the incident review form. Construction gathers the connection, sizing and language context,
' then lanzarPrincipal builds the controls, applies colours and size, writes a dated record and
' translates. On Load the connection is wrapped in a new ConexionBD and the date panel is hidden.
' cmdMostrarIncidencias loads the incidents between the two calendar dates into the grid, and a
' row click passes its index to mostrarDetalle, which fills the detail boxes. Instance keeps one
' shared form, and the resize handlers keep _anchoForm/_altoForm as the last size so Redimensionar
' can scale the controls from the old size to the new one.
Imports System.Data.OleDb
Imports System.IO
Public Class frm_Incidencias
    Dim _conexion As OleDbConnection
    Dim _conexionInformes As OleDbConnection
    Dim _redimensionar As Utilidades.Redimensionar
    Dim _colorear As Utilidades.Colorear
    Dim _variablesIniciales As New Utilidades.VariablesIniciales
    Dim _BaseDatos As String
    Dim _disco As String, _Procesador As String
    Dim _anchoForm As Double, _altoForm As Double
    Dim _maximizado As Boolean
    Private _idiomaTrad As String
    Dim _rutaPrograma As String
    Dim _Idiomas As Utilidades.Idiomas
    ''' <summary>
    ''' Date pattern used to put dates into query text. Both constructors switch it to str4914 when
    ''' the connection string holds either of the markers that obtenerNombreBD treats as an Access
    ''' connection.
    ''' </summary>
    Dim _formatofecha As String = My.Resources.str4893
    Dim _bdmysql As Boolean = True
    ''' <summary>
    ''' The one form handed out by Instance. cmd_Salir_Click and FormClosing set it back to Nothing,
    ''' so the next Instance call builds a new form.
    ''' </summary>
    Private Shared _Instance As frm_Incidencias
    Private _conexionBD As Utilidades.ConexionBD
    ''' <summary>
    ''' Every field that lanzarPrincipal reads (_conexion, _disco, _Procesador, _redimensionar,
    ''' _idiomaTrad) is set before that call, because the colouring, sizing and translation steps
    ''' use them.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idiomaTrad As String)
        MyBase.New()
        _conexion = conexion
        _conexionBD = New Utilidades.ConexionBD(_conexion)
        _disco = disco
        _Procesador = proc
        _redimensionar = tamaño
        _idiomaTrad = idiomaTrad
        _rutaPrograma = _disco & _Procesador
        _BaseDatos = obtenerNombreBD()
        If LCase(_conexionBD._conexion.ConnectionString).Contains(My.Resources.str625) Or LCase(_conexionBD._conexion.ConnectionString).Contains(My.Resources.str634) Then
            _bdmysql = False
            _formatofecha = My.Resources.str4914
        End If
        lanzarPrincipal()
    End Sub

    'constructor sin parámetros para poder probar el formulario en testPrograma
    Public Sub New()
        MyBase.New()
        ' Reads disco and procesador from the local database file. Both stay empty when that query
        ' returns no row.
        ObtenerDisco_Procesador(_disco, _Procesador)
        _conexionBD = Utilidades.ConexionBD.AbrirConexion
        _conexion = _conexionBD._conexion
        _redimensionar = New Utilidades.Redimensionar(_conexion, _disco, _Procesador)
        _BaseDatos = obtenerNombreBD()
        _idiomaTrad = My.Resources.str356
        _rutaPrograma = _disco & _Procesador

        Dim idioma As DataTableReader
        idioma = _conexionBD.ConsultaBD_DataTableReader(My.Resources.str4931)
        ' Language comes from the first row of str4931. A DBNull value, or no row at all, leaves
        ' the default str356, and with it TraducirControles skips translation.
        If idioma.Read Then _idiomaTrad = IIf(IsDBNull(idioma.Item(My.Resources.str4986)), My.Resources.str356, idioma.Item(My.Resources.str4986))

        If LCase(_conexionBD._conexion.ConnectionString).Contains(My.Resources.str625) Or LCase(_conexionBD._conexion.ConnectionString).Contains(My.Resources.str634) Then
            _bdmysql = False
            _formatofecha = My.Resources.str4914
        End If
        lanzarPrincipal()
    End Sub
#Region "constructor mdiparent"
    ''' <summary>
    ''' The arguments are used only when no form exists yet. Otherwise they are ignored and the
    ''' existing form is brought to the front.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, idiomaTrad As String) As frm_Incidencias
        Get
            If _Instance Is Nothing Then
                _Instance = New frm_Incidencias(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Calls InitializeComponent, so it must run exactly once per instance and before any code that
    ''' touches controls. The form's measured size is then stored as the starting point for the
    ''' resize handlers.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        ' The colouring key is the assembly name, then str146, then the full type name of this
        ' form.
        _colorear = New Utilidades.Colorear(_conexion, _disco, _Procesador, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & My.Resources.str146 & Me.GetType.ToString)
        Me._colorear.ColorearFormulario(Me)
        Me._redimensionar.ObtenerDimensiones(Me._anchoForm, Me._altoForm)
        Me._redimensionar.CambiarTamaño(Me, Me.Width, Me.Height, _anchoForm, _altoForm, False)
        Me._anchoForm = Me.Width
        Me._altoForm = Me.Height

        rellenarRangoFechas()
        TraducirControles()
    End Sub
    ''' <summary>
    ''' Opens its own connection to a file under the startup folder, reads only the first row of
    ''' str273, and closes the connection before returning.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim cad As String
        cad = My.Resources.str149 & Application.StartupPath & My.Resources.str242
        Dim conexion As OleDbConnection
        conexion = New OleDbConnection(cad)
        conexion.Open()
        Dim conex As New Utilidades.ConexionBD(conexion)
        Dim datos As DataTableReader
        datos = conex.ConsultaBD_DataTableReader(My.Resources.str273)
        If datos.Read Then
            disco = CStr(datos.Item(My.Resources.str334))
            procesador = CStr(datos.Item(My.Resources.str345))
        End If
        conexion.Close()
    End Sub
    Private Sub TraducirControles()
        ' Translation runs only when the chosen language differs from str356, the same default
        ' that the parameterless constructor falls back to.
        If Me._idiomaTrad <> My.Resources.str356 Then
            _Idiomas = New Utilidades.Idiomas
            _Idiomas.TraducirFormulario(_conexion, Me)
        End If
    End Sub
    ''' <summary>
    ''' Only builds the report connection from the startup-folder file; it does not open it.
    ''' </summary>
    Public Sub AbroConexionInformes()
        Me._conexionInformes = New OleDbConnection(My.Resources.str149 & Application.StartupPath & My.Resources.str242)
    End Sub
#Region "codigo a eliminar"
    ''' <summary>
    ''' Lets the user pick a database file and points _conexion at it. An error while opening is
    ''' swallowed; other errors are shown with str515 in front.
    ''' </summary>
    Private Sub CambioConexion()
        Dim openFile As New OpenFileDialog()

        openFile.Title = My.Resources.str377
        openFile.InitialDirectory = Application.StartupPath
        openFile.Filter = My.Resources.str454
        openFile.FilterIndex = 3
        openFile.RestoreDirectory = True

        If openFile.ShowDialog = DialogResult.OK Then
            Try
                Dim path As String
                path = openFile.FileName
                If path.Length > 3 Then
                    Dim cad As String
                    cad = My.Resources.str149 & path
                    _conexion = New OleDbConnection(cad)
                    Try
                        _conexion.Open()
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
                MessageBox.Show(My.Resources.str515 + ex.Message)
            End Try
        End If
    End Sub
#End Region
    Public Function obtenerNombreBD() As String
        Dim resultado As String = ""
        ' Keeps only the file-name text before the first str622 (compared without case). When
        ' str622 is absent, Split returns one element and the whole file name is kept.
        Dim cadenaDividida() As String = Split(Path.GetFileName(_conexion.DataSource), My.Resources.str622, 2, CompareMethod.Text)
        resultado = cadenaDividida(0)

        If LCase(_conexion.ConnectionString).Contains(My.Resources.str625) Or LCase(_conexion.ConnectionString).Contains(My.Resources.str634) Then
            ' se conecta a access
            resultado = _conexion.Database
        End If
        ' The name is upper-cased, so callers such as PantallaInicial and the help handler compare
        ' against upper-case values.
        Return UCase(resultado)
    End Function

    ''' <summary>
    ''' Saves the size before the user drags, so ResizeEnd can scale from it.
    ''' </summary>
    Private Sub frm_Incidencias_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        _anchoForm = Me.Width
        _altoForm = Me.Height
    End Sub
    Private Sub frm_Incidencias_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd

        ' The form is put back to its pre-drag size before CambiarTamaño is called with the old
        ' and the dragged dimensions. The result then becomes the new baseline.
        Dim anchoActual As Double = Me.Width
        Dim altoActual As Double = Me.Height
        Me.Width = _anchoForm
        Me.Height = _altoForm
        Me._redimensionar.CambiarTamaño(Me, _anchoForm, _altoForm, anchoActual, altoActual, False)
        _anchoForm = Me.Width
        _altoForm = Me.Height
    End Sub
    Private Sub frm_Incidencias_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Maximising and restoring do not raise ResizeBegin/ResizeEnd, so the same scaling is
        ' repeated here, for the maximised state and for the return from it.
        If Me.WindowState = FormWindowState.Maximized Or (_maximizado And Me.WindowState = FormWindowState.Normal) Then
            _maximizado = (Me.WindowState = FormWindowState.Maximized)
            Dim anchoActual As Double = Me.Width
            Dim altoActual As Double = Me.Height
            Me.Width = _anchoForm
            Me.Height = _altoForm
            Me._redimensionar.CambiarTamaño(Me, _anchoForm, _altoForm, anchoActual, altoActual, False)
            _anchoForm = Me.Width
            _altoForm = Me.Height
        End If
    End Sub
    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        _redimensionar.ReducirResolucion(Me)
    End Sub
#Region "Visualizacion titulos foto botones"
    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub
    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub
    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub
    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub
    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub
    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub
    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub
    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub
    Private Sub fr_Zoom4_Click(sender As Object, e As EventArgs) Handles fr_Zoom4.Click
    End Sub
    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub
    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub
#End Region

    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        _colorear.AumentarIndicecol()
        _colorear.ColorearFormulario(Me)
    End Sub
    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click
    End Sub
    ''' <summary>
    ''' Runs once per enabling, because it turns itself off. It shrinks Frame4 to end 5 pixels above
    ''' lbIdiomas, which hides the list. The designer sets the interval to 2500 ms.
    ''' </summary>
    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 5
    End Sub
    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        ' Cleared before Close so that Instance makes a new form the next time. FormClosing
        ' repeats this for closes through the window frame.
        _Instance = Nothing
        Me.Close()  'para que cuando le de a la x se elimine el _instance de esta clase y se cree de nuevo instancia al llamar al show
    End Sub

    Private Sub frm_Incidencias_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Replaces the ConexionBD built in the constructor with a new one over the same _conexion.
        _conexionBD = New Utilidades.ConexionBD(_conexion)
        PantallaInicial()
    End Sub
    Public Sub PantallaInicial()
        frRangoFechas.Top = 176
        frRangoFechas.Left = 12
        frRangoFechas.Visible = False

        ' Hides the Frame4 zoom/colour panel whenever the upper-cased database name contains
        ' str2238.
        If _BaseDatos.Contains(My.Resources.str2238) Then
            Me.Frame4.Visible = False
        End If
    End Sub
    Private Sub cmdAyudaHtml_Click(sender As Object, e As EventArgs) Handles cmd_Ayuda.Click, cmdAyudaHtml.Click
        Dim fichero As String = ""
        ' A help file name is passed only when the database name equals str2245 exactly. In every
        ' other case it stays empty.
        If _BaseDatos = My.Resources.str2245 Then
            fichero = My.Resources.str2268
        End If
        ' The help page name is the title text, lower-cased with every str2372 removed, placed
        ' between the startup path plus str2355 and the suffix str2375.
        Me._redimensionar.AbrirAyuda(fichero, Application.StartupPath & My.Resources.str2355 & LCase(Replace(Me.lblTitulo.Text, My.Resources.str2372, "")) & My.Resources.str2375)
    End Sub
    Private Sub Bandera_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        ' Opens the regional settings form non-modally with this form's connection, paths, sizer
        ' and language.
        Dim idioma As New ConfRegional.frm_Principal(_conexion, _disco, _Procesador, _redimensionar, _idiomaTrad)
        idioma.Show()
    End Sub
    Private Sub cmdMostrarIncidencias_Click(sender As Object, e As EventArgs) Handles cmdMostrarIncidencias.Click
        Dim cadnew As String
        ' The query uses only SelectionStart of each calendar, formatted with _formatofecha and
        ' set between the fixed query fragments.
        cadnew = My.Resources.str2386 & Format(calendar1.SelectionStart, _formatofecha) & My.Resources.str3698 & Format(calendar2.SelectionStart, _formatofecha) & My.Resources.str3719
        Dim dt As DataTable = _conexionBD.ConsultaBD_DataTable(cadnew)
        dt.TableName = My.Resources.str3784
        grid_Incidencias.DataSource = dt
        Dim columna As Integer
        For columna = 0 To grid_Incidencias.Columns.Count - 1
            ' ocultamos todas las columnas
            grid_Incidencias.Columns(columna).Visible = False
            ' Column names are lower-cased before the comparison, so these three resource names
            ' match in lower case. Every other column stays hidden.
            If LCase(grid_Incidencias.Columns(columna).Name) = My.Resources.str3807 Or LCase(grid_Incidencias.Columns(columna).Name) = My.Resources.str3818 Or LCase(grid_Incidencias.Columns(columna).Name) = My.Resources.str3827 Then

                grid_Incidencias.Columns(columna).Visible = True
            End If
        Next
        frRangoFechas.Visible = False
    End Sub
    Private Sub Label24_Click(sender As Object, e As EventArgs) Handles Label24.Click
        ' Shows the date panel again, so that the user can choose the range to list.
        frRangoFechas.Visible = True
        frRangoFechas.BringToFront()
    End Sub
    Private Sub grid_Incidencias_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grid_Incidencias.CellClick
        ' RowIndex -1 is the header row, so clicks on headers are ignored.
        If e.RowIndex > -1 Then mostrarDetalle(e.RowIndex)
    End Sub
    Public Sub mostrarDetalle(fila As Integer)
        ' Cells are looked up by column name, so the query result must contain every column named
        ' below, hidden or not.
        Me.txtFecha.Text = Format(grid_Incidencias.Rows(fila).Cells(My.Resources.str966).Value, My.Resources.str3850)
        Me.txtHora.Text = FormatDateTime(grid_Incidencias.Rows(fila).Cells(My.Resources.str3818).Value, DateFormat.GeneralDate)
        Me.txtDescripcion.Text = ConstruccionIncidencia(fila)
        ' The author id is resolved into a display text by comprobarCampoNull, which sends a query
        ' of its own.
        txtQuien.Text = comprobarCampoNull(grid_Incidencias.Rows(fila).Cells(My.Resources.str3871).Value.ToString)
        ' ToString on a DBNull cell gives an empty string, so a missing field name hides its panel
        ' in the checks below.
        Me.lblDato1.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str3906).Value.ToString
        txtDato1_ant.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str3917).Value.ToString
        txtDato1_New.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str3946).Value.ToString
        Me.lblDato2.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str3969).Value.ToString
        txtDato2_ant.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str3980).Value.ToString
        txtDato2_New.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str4009).Value.ToString
        Me.lblDato3.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str4032).Value.ToString
        txtDato3_ant.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str4043).Value.ToString
        txtDato3_New.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str4072).Value.ToString

        ' Each DatoN panel is shown only when its field-name label is non-empty, so rows with
        ' fewer than three changed fields show fewer panels.
        If Me.lblDato1.Text <> "" Then
            frDato1.Visible = True
        Else
            frDato1.Visible = False
        End If
        If Me.lblDato2.Text <> "" Then
            frDato2.Visible = True
        Else
            frDato2.Visible = False
        End If
        If Me.lblDato3.Text <> "" Then
            frDato3.Visible = True
        Else
            frDato3.Visible = False
        End If

        txtObservacion.Text = grid_Incidencias.Rows(fila).Cells(My.Resources.str4095).Value.ToString
    End Sub
    ''' <summary>
    ''' The description of the incident in the given grid row.
    ''' </summary>
    Public Function ConstruccionIncidencia(fila As Integer) As String
        Return grid_Incidencias.Rows(fila).Cells(Descripcion.Index).Value.ToString
    End Function
    Private Function comprobarCampoNull(ce As String) As String
        Dim cad As String
        Dim rst As DataTableReader
        ' An empty id, or one equal to str4661, skips the query and falls through to the str4794
        ' default.
        If ce.Length > 0 Then
            If ce <> My.Resources.str4661 Then
                cad = My.Resources.str4666 & ce
                rst = _conexionBD.ConsultaBD_DataTableReader(cad)
                If rst.Read Then
                    ' Joins two columns of the first matching row with str2372. With no matching
                    ' row the default below is returned.
                    Return rst.Item(My.Resources.str4294) & My.Resources.str2372 & rst.Item(My.Resources.str4775)
                End If
            End If
        End If
        Return My.Resources.str4794
    End Function
    Private Sub rellenarRangoFechas()
        ' The date is one year after now and is written through GrabacionBD, not read.
        Dim fecha As Date = Date.Now.AddYears(1)
        _conexionBD.GrabacionBD(My.Resources.str4811 & Format(fecha, _formatofecha) & My.Resources.str4890)
    End Sub
    Private Sub frm_Incidencias_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Resets the shared instance however the form is closed, including the window's close box.
        _Instance = Nothing
    End Sub

    Private Sub ImagenTitulo_Click(sender As Object, e As EventArgs) Handles ImagenTitulo.Click
        ' Clicking the title image shows the name of the running assembly.
        lblDll.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
        lblDll.Visible = True
    End Sub
End Class
