Module Helpers

    ''' <summary>
    ''' Points the program's om at a new database file of the test's own, made by the stand-in from
    ''' the shipped schema on first use.
    ''' </summary>
    Sub NewDatabase()
        om = New OleDb.OleDbConnection("Data Source=" & IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb"))
    End Sub

    Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim command As New OleDb.OleDbCommand(sql, om)
        For Each value As Object In values
            command.Parameters.AddWithValue("?", value)
        Next
        om.Open()
        command.ExecuteNonQuery()
        om.Close()
    End Sub

    ''' <summary>The rows of a query, each as its first columns.</summary>
    Function Rows(ByVal sql As String, ByVal columns As Integer) As List(Of Object())
        Dim result As New List(Of Object())
        Dim command As New OleDb.OleDbCommand(sql, om)
        om.Open()
        Dim reader As OleDb.OleDbDataReader = command.ExecuteReader()
        While reader.Read()
            Dim row(columns - 1) As Object
            For i As Integer = 0 To columns - 1
                row(i) = reader(i)
            Next
            result.Add(row)
        End While
        reader.Close()
        om.Close()
        Return result
    End Function

    Function OpenForm() As Admission
        Dim form As New Admission
        form.Show()
        Application.DoEvents()
        Return form
    End Function

End Module

''' <summary>
''' Answers the message boxes that open while it runs, in turn, with the buttons given ("OK",
''' "Cancel", "Yes", "No"), and keeps the text of each. A box beyond those is closed with its first
''' button, so that a test that did not expect it fails instead of waiting.
''' </summary>
Class MessageBoxAnswers
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Buttons() As String
    Private WithEvents Timer As New Timer With {.Interval = 50}

    Sub New(ByVal ParamArray buttons() As String)
        Me.Buttons = buttons
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        For Each box As Form In Application.OpenForms
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                Texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                For Each button As Control In box.Controls
                    If Texts.Count > Buttons.Length OrElse button.Text = Buttons(Texts.Count - 1) Then
                        CType(button, Button).PerformClick()
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
