' The form only creates this class; it holds no values of its own yet.
Namespace Utilidades
    Public Class VariablesIniciales
    End Class
End Namespace
