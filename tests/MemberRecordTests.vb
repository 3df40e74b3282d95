''' <summary>
''' These tests save, cancel, list, load and update members through the Admission form, then read
''' the admission and extrafees tables straight back with Rows to see what was written. Each test
''' starts from its own empty database. SaveNewMember fills and saves a form with FillMember.
''' PickMember opens the Edit list and selects a name, so the form loads that member. Message boxes
''' are answered by MessageBoxAnswers: with New, the first box is the save confirmation and the
''' second is either the success notice or the missing-field error.
''' </summary>
Public Class MemberRecordTests

    <Fact>
    Sub NewSavesTheMemberAndClosesTheForm()
        NewDatabase()
        Dim form As Admission = OpenForm()
        FillMember(form, "Ali Rezaei")
        Using answers As New MessageBoxAnswers("OK", "OK")
            form.Btnnew.PerformClick()
            Assert.Equal({"آیا می خواهید جزئیات ذخیره شوند؟", "Data Successfully Saved!"}, answers.Texts)
        End Using
        Assert.True(form.IsDisposed)
        ' All 17 columns are read in table order. The ID comes back as 1L because SQLite returns
        ' integers as Int64. Both dates are stored as day/month/year text, so 15 December 2024
        ' becomes "15/12/2024".
        Dim admission As Object() = Assert.Single(Rows("Select * from admission", 17))
        Assert.Equal(New Object() {1L, "Ali Rezaei", "Male", "Tehran", "0912345678", "0211234567", "15/12/2024", "AM", "New", "Gym", form.photo.Text, "Monthly", "300000", "55", "20/05/1990", "180", "75"}, admission)
        ' The extrafees row holds the next fee date: Monthly from a December admission gives
        ' 01/01/2025.
        Assert.Equal(New Object() {1L, "Ali Rezaei", "01/01/2025"}, Assert.Single(Rows("Select * from extrafees", 3)))
        form = OpenForm()
        ' One saved row makes the next form number 2.
        Assert.Equal("2", form.Lblformno.Text)
        form.Dispose()
    End Sub

    <Fact>
    Sub NewReportsTheFirstMissingFieldAndWritesNothing()
        NewDatabase()
        Dim form As Admission = OpenForm()
        Using answers As New MessageBoxAnswers("OK", "OK")
            form.Btnnew.PerformClick()
            ' Texts(1) is the box after the save confirmation, and on an empty form it reports the
            ' member name first.
            Assert.Equal("لطفا نام عضو را وارد کنید", answers.Texts(1))
        End Using
        FillMember(form, "Ali Rezaei")
        form.photo.Text = ""
        Using answers As New MessageBoxAnswers("OK", "OK")
            form.Btnnew.PerformClick()
            Assert.Equal("لطفا یک عکس را بارگذاری کنید", answers.Texts(1))
        End Using
        Assert.False(form.IsDisposed)
        ' One column is enough here, since only the absence of rows is checked.
        Assert.Empty(Rows("Select * from admission", 1))
        Assert.Empty(Rows("Select * from extrafees", 1))
        form.Dispose()
    End Sub

    <Fact>
    Sub CancelClearsTheTextBoxesAndKeepsTheRadios()
        NewDatabase()
        Dim form As Admission = OpenForm()
        FillMember(form, "Ali Rezaei")
        ' Cancel on the save confirmation empties the text boxes but keeps the radio choices and
        ' writes no row.
        Using answers As New MessageBoxAnswers("Cancel")
            form.Btnnew.PerformClick()
        End Using
        For Each box As TextBox In {form.Txtname, form.Txtaddress, form.Txtpno, form.Txtpno2, form.Txtreceiptno, form.Txtfeesans}
            Assert.Equal("", box.Text)
        Next
        Assert.True(form.Radiomale.Checked)
        Assert.True(form.Radiofeesmonthly.Checked)
        Assert.Empty(Rows("Select * from admission", 1))
        form.Dispose()
    End Sub

    <Fact>
    Sub EditListsEveryMemberName()
        NewDatabase()
        ' These rows carry only an ID and a name, which is all the Edit list needs.
        Execute("Insert into admission (ID, M_name) values (?, ?)", 1, "Ali")
        Execute("Insert into admission (ID, M_name) values (?, ?)", 2, "Sara")
        Dim form As Admission = OpenForm()
        form.Btnedit.PerformClick()
        Assert.True(form.GroupBox12.Visible)
        ' Names are listed in table order, and Btnedit is disabled while the list is open.
        Assert.Equal(New Object() {"Ali", "Sara"}, form.ComboBox1.Items.Cast(Of Object)())
        Assert.False(form.Btnedit.Enabled)
        form.Dispose()
    End Sub

    ''' <summary>Saves a member through the form as a user does.</summary>
    Private Sub SaveNewMember(ByVal name As String, ByVal address As String)
        Dim form As Admission = OpenForm()
        FillMember(form, name)
        form.Txtaddress.Text = address
        Using answers As New MessageBoxAnswers("OK", "OK")
            form.Btnnew.PerformClick()
        End Using
    End Sub

    Private Function PickMember(ByVal name As String) As Admission
        Dim form As Admission = OpenForm()
        form.Btnedit.PerformClick()
        form.ComboBox1.SelectedItem = name
        ' DoEvents lets the work queued by the selection run before the test reads the fields.
        Application.DoEvents()
        Return form
    End Function

    <Fact>
    Sub PickAMemberLoadsTheLastRowOfThatName()
        NewDatabase()
        SaveNewMember("Ali Rezaei", "Tehran")
        SaveNewMember("Ali Rezaei", "Shiraz")
        Dim form As Admission = PickMember("Ali Rezaei")
        ' Both rows share the same name, so form number 2 and the address Shiraz show that the
        ' later row is the one loaded.
        Assert.Equal("2", form.Lblformno.Text)
        Assert.Equal("Shiraz", form.Txtaddress.Text)
        Assert.Equal({"Ali Rezaei", "0912345678", "0211234567", "55", "300000", "180", "75"}, {form.Txtname.Text, form.Txtpno.Text, form.Txtpno2.Text, form.Txtreceiptno.Text, form.Txtfeesans.Text, form.Txtheight.Text, form.Txtweight.Text})
        Assert.True(form.Radiomale.Checked And form.Radioam.Checked And form.Radionewmember.Checked)
        Assert.Equal(New Date(1990, 5, 20), form.Datetimebirth.Value)
        Assert.Equal(New Date(2024, 12, 15), form.Datetimeadmin.Value)
        Assert.Equal("Gym", form.Lblworkoutlist.Text)
        Assert.NotNull(form.Picturephoto.Image)
        ' New stays disabled while a loaded member is being edited.
        Assert.False(form.Btnnew.Enabled)
        form.Dispose()
    End Sub

    <Fact>
    Sub SaveChangesUpdatesThatRowOnly()
        NewDatabase()
        SaveNewMember("Ali Rezaei", "Tehran")
        SaveNewMember("Sara Ahmadi", "Shiraz")
        Dim form As Admission = PickMember("Ali Rezaei")
        form.Txtname.Text = "Ali Karimi"
        form.Datetimeadmin.Value = New Date(2024, 3, 10)
        form.Radiooldmember.Checked = True
        Using answers As New MessageBoxAnswers("OK")
            form.Button1.PerformClick()
            Assert.Equal({"بروز رسانی با موفقیت ثبت شد.....!"}, answers.Texts)
        End Using
        Assert.True(form.IsDisposed)
        Dim admission As List(Of Object()) = Rows("Select ID, M_name, address, member from admission", 4)
        Assert.Equal(New Object() {1L, "Ali Karimi", "Tehran", "Old"}, admission(0))
        Assert.Equal(New Object() {2L, "Sara Ahmadi", "Shiraz", "New"}, admission(1))
        Dim fees As List(Of Object()) = Rows("Select * from extrafees", 3)
        ' The fees row takes the new name but keeps its saved next fee date, even though the
        ' admission date moved to March. The second member's rows are left as they were.
        Assert.Equal(New Object() {1L, "Ali Karimi", "01/01/2025"}, fees(0))
        Assert.Equal(New Object() {2L, "Sara Ahmadi", "01/01/2025"}, fees(1))

        ' The dates Save changes writes as dates read back into the pickers.
        form = PickMember("Ali Karimi")
        Assert.Equal(New Date(2024, 3, 10), form.Datetimeadmin.Value)
        Assert.Equal(New Date(1990, 5, 20), form.Datetimebirth.Value)
        form.Dispose()
    End Sub

End Class
