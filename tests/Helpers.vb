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

    ''' <summary>
    ''' Answers the next file dialog with this path, as a user types it and presses Open. The dialog
    ''' opens on an empty folder, and each file the tests make stands in a folder of its own, for
    ''' Mono's dialog can hang when Open is pressed while it still makes thumbnails of the pictures
    ''' in its folder.
    ''' </summary>
    Sub ChooseFile(ByVal dialog As FileDialog, ByVal path As String)
        dialog.InitialDirectory = NewFolder()
        Dim timer As New Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   Dim dialogForm As Form = DialogField(dialog, "form")
                                   If dialogForm IsNot Nothing AndAlso dialogForm.Visible Then
                                       timer.Dispose()
                                       CType(DialogField(dialog, "fileNameComboBox"), ComboBox).Text = path
                                       CType(DialogField(dialog, "openSaveButton"), Button).PerformClick()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Private Function DialogField(ByVal dialog As FileDialog, ByVal name As String) As Object
        Return GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
    End Function

    ''' <summary>Writes a small picture in this format to a new file and returns its path.</summary>
    Function NewPhoto(ByVal format As Drawing.Imaging.ImageFormat) As String
        Dim path As String = IO.Path.Combine(NewFolder(), "photo." & format.ToString())
        Using picture As New Drawing.Bitmap(4, 4)
            picture.Save(path, format)
        End Using
        Return path
    End Function

    ''' <summary>Fills every field of the admission form as a user does, with an admission date in December.</summary>
    Sub FillMember(ByVal form As Admission, ByVal name As String)
        form.Txtname.Text = name
        form.Radiomale.Checked = True
        form.Datetimebirth.Value = New Date(1990, 5, 20)
        form.Txtaddress.Text = "Tehran"
        form.Txtheight.Text = "180"
        form.Txtweight.Text = "75"
        form.Txtpno.Text = "0912345678"
        form.Txtpno2.Text = "0211234567"
        form.Datetimeadmin.Value = New Date(2024, 12, 15)
        form.Radioam.Checked = True
        form.Radionewmember.Checked = True
        form.Checkgym.Focus()
        form.Checkgym.Checked = True
        form.Txtreceiptno.Focus()
        ChooseFile(form.OpenFileDialog1, NewPhoto(Drawing.Imaging.ImageFormat.Png))
        form.Btnbrowse.PerformClick()
        form.Radiofeesmonthly.Checked = True
        form.Txtreceiptno.Text = "55"
        form.Txtfeesans.Text = "300000"
    End Sub

    Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    End Function

    ''' <summary>Types these keys into the control as a user does, each one a character message.</summary>
    Sub TypeKeys(ByVal control As Control, ByVal keys As String)
        control.Focus()
        For Each key As Char In keys
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {Message.Create(control.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
        Next
    End Sub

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
