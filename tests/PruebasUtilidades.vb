' The program's own connection, as the form's jobs use it.
Module PruebasUtilidades
    ''' <summary>
    ''' Runs on a fresh copy of the database, so renaming user 2 stays within this test; GrabacionBD
    ''' returns the number of rows changed, and a query matching nothing gives an empty table.
    ''' </summary>
    Public Sub PruebaConexionBD()
        Dim conexion As Utilidades.ConexionBD = Utilidades.ConexionBD.AbrirConexion
        Comprobar(conexion.GrabacionBD("UPDATE usuarios SET nombre = 'Eva' WHERE id = 2") = 1, "write count")
        Dim lector As DataTableReader = conexion.ConsultaBD_DataTableReader("SELECT nombre FROM usuarios ORDER BY id")
        Comprobar(lector.Read AndAlso lector("nombre") = "Ana" AndAlso lector.Read AndAlso lector("nombre") = "Eva", "read back")
        Comprobar(conexion.ConsultaBD_DataTable("SELECT * FROM usuarios WHERE id = 9").Rows.Count = 0, "no row")
    End Sub
End Module
