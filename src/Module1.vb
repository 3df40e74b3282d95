Module Module1

    ' The members database, a file beside the program.
    Public om As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(Application.StartupPath, "gym.mdb"))

    Sub Main()
        Application.Run(New Admission)
    End Sub

End Module
