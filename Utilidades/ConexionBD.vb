Public Class ConexionBD

    Private ReadOnly BD As OleDb.OleDbConnection

    ''' <summary>BD is expected open.</summary>
    Public Sub New(ByVal BD As OleDb.OleDbConnection)
        Me.BD = BD
    End Sub

    Public Function ConsultaBD(ByVal sql As String) As OleDb.OleDbDataReader
        Return Consulta(BD, sql).ExecuteReader
    End Function

    ''' <summary>
    ''' Writes each argument into its column of the Registrom row. A blank argument (empty text,
    ''' False, 0) leaves its column as it is.
    ''' </summary>
    Public Sub Update_BD_Local(ByVal Disco As String, ByVal Idioma As String, ByVal Procesador As String, ByVal Maximizada As Boolean, ByVal Impresora As String, ByVal ImprimirTicket As Boolean, ByVal Usuario As String, ByVal Terminal As String, ByVal Tienda As String, ByVal Caja As Integer)
        Dim columnas() As String = {"Disco", "Idioma", "Procesador", "Maximizada", "Impresora", "ImprimirTicket", "Usuario", "Terminal", "Tienda", "Caja"}
        Dim valores() As Object = {Disco, Idioma, Procesador, Maximizada, Impresora, ImprimirTicket, Usuario, Terminal, Tienda, Caja}
        Dim escritos = Enumerable.Range(0, columnas.Length).Where(Function(i) valores(i) <> Nothing).ToList
        If escritos.Count = 0 Then Return
        Dim sql = "Update Registrom set " & String.Join(", ", escritos.Select(Function(i) columnas(i) & " = ?"))
        Consulta(BD, sql, escritos.Select(Function(i) valores(i)).ToArray).ExecuteNonQuery()
    End Sub

End Class
