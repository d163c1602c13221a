''' <summary>
''' Runs a new frm_Principal as the application's main form until it closes.
''' </summary>
Module Inicio
    <STAThread>
    Sub Main()
        Application.Run(New frm_Principal())
    End Sub
End Module
