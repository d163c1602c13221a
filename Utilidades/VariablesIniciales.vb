''' <summary>
''' Declares a class with no members, fields or behaviour.
''' </summary>
Public Class VariablesIniciales
End Class
