''' <summary>
''' On an empty database the form opens as number 1, with the female-only options and the edit group
''' hidden. After two rows with IDs 1 and 2 are inserted directly, it shows 3. No message box opens
''' at any point.
''' </summary>
Public Class OpenFormTests

    <Fact>
    Sub ShowsTheNextFormNumber()
        NewDatabase()
        Using answers As New MessageBoxAnswers()
            Dim form As Admission = OpenForm()
            Assert.Equal("1", form.Lblformno.Text)
            Assert.False(form.Radionoon.Visible)
            Assert.False(form.Checkyoga.Visible)
            Assert.False(form.Checkaero.Visible)
            Assert.False(form.GroupBox12.Visible)
            form.Dispose()

            Execute("Insert into admission (ID, M_name) values (?, ?)", 1, "Ali")
            Execute("Insert into admission (ID, M_name) values (?, ?)", 2, "Sara")
            form = OpenForm()
            Assert.Equal("3", form.Lblformno.Text)
            form.Dispose()
            Assert.Empty(answers.Texts)
        End Using
    End Sub

End Class
