' Stand-in for the suite's Utilidades library (class VariablesIniciales): the callers only
' construct it, so it is empty.

Namespace Global.Utilidades

    Public Class VariablesIniciales
    End Class

End Namespace
