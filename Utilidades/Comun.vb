Friend Module Comun

    ''' <summary>A command on BD whose '?' marks take the values in order.</summary>
    Friend Function Consulta(ByVal BD As OleDb.OleDbConnection, ByVal sql As String, ByVal ParamArray valores() As Object) As OleDb.OleDbCommand
        Dim orden As New OleDb.OleDbCommand(sql, BD)
        For Each valor In valores
            orden.Parameters.AddWithValue("?", valor)
        Next
        Return orden
    End Function

    ''' <summary>The control itself and every control inside it, nested ones too.</summary>
    Friend Function Controles(ByVal raiz As Control) As List(Of Control)
        Dim lista As New List(Of Control) From {raiz}
        For Each hijo As Control In raiz.Controls
            lista.AddRange(Controles(hijo))
        Next
        Return lista
    End Function

End Module
