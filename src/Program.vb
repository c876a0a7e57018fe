''' <summary>
''' Starts the program by running a new frm_Incidencias, made with no arguments, as the main form,
''' and returns when that form closes.
''' </summary>
Module Program
    Sub Main()
        Application.Run(New frm_Incidencias())
    End Sub
End Module
