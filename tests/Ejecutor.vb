' Test runner: each Public Sub named Prueba* in this assembly runs on a fresh copy of the database
' that the build made, under a real message loop; totals are printed and any failure exits 1.
Imports System.IO
Imports System.Reflection
Module Ejecutor
    ReadOnly _bd As String = Path.Combine(Application.StartupPath, "Incidencias.db")

    <STAThread>
    Function Main() As Integer
        File.Copy(_bd, _bd & ".semilla", True)
        Dim aprobadas As Integer, fallidas As Integer
        For Each prueba As MethodInfo In Assembly.GetExecutingAssembly.GetTypes.SelectMany(Function(t) t.GetMethods(BindingFlags.Public Or BindingFlags.Static)).Where(Function(m) m.Name.StartsWith("Prueba"))
            File.Delete(_bd)
            File.Copy(_bd & ".semilla", _bd)
            Try
                prueba.Invoke(Nothing, Nothing)
                aprobadas += 1
                Console.WriteLine("PASS " & prueba.Name)
            Catch ex As TargetInvocationException
                fallidas += 1
                Console.WriteLine("FAIL " & prueba.Name & ": " & ex.InnerException.Message)
            End Try
            For Each formulario As Form In Application.OpenForms.Cast(Of Form).ToList
                formulario.Close()
            Next
        Next
        File.Copy(_bd & ".semilla", _bd, True)
        Console.WriteLine(aprobadas & " passed, " & fallidas & " failed")
        Return If(fallidas = 0, 0, 1)
    End Function

    Sub Comprobar(condicion As Boolean, mensaje As String)
        If Not condicion Then Throw New Exception(mensaje)
    End Sub

    Function Abrir() As frm_Incidencias
        Dim formulario As New frm_Incidencias()
        formulario.Show()
        Application.DoEvents()
        Return formulario
    End Function

    ' Raises Click through the control's own event, so the form's Handles clauses run.
    Sub Pulsar(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Function Consultar(sql As String) As Object
        Return Utilidades.ConexionBD.AbrirConexion.ConsultaBD_DataTable(sql).Rows(0)(0)
    End Function
End Module
