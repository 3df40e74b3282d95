''' <summary>
''' These xUnit tests drive the Admission form through its controls, as a user would. They check
''' that radio choices fill the hidden text fields and that the fee mode and admission date give the
''' next fee date. They also check that leaving the workout boxes builds the workout label, that
''' typed characters are filtered, that phone numbers are checked on leave, and that leaving a field
''' moves focus on in form order. Each test first gives om a fresh database with NewDatabase, opens
''' the form with OpenForm and disposes it at the end. Any action that can open a message box runs
''' inside MessageBoxAnswers, so the box is answered and its text recorded instead of blocking the
''' test.
''' </summary>
Public Class FormInputTests

    <Fact>
    Sub GenderShowsTheFemaleOptions()
        NewDatabase()
        Dim form As Admission = OpenForm()
        form.Radiofemale.Checked = True
        ' And evaluates all three operands, so every one of the three female-only controls must be
        ' visible.
        Assert.True(form.Radionoon.Visible And form.Checkyoga.Visible And form.Checkaero.Visible)
        Assert.Equal("Female", form.gender.Text)
        form.Radiomale.Checked = True
        ' Or fails the test if any one of the three stays visible after switching back to male.
        Assert.False(form.Radionoon.Visible Or form.Checkyoga.Visible Or form.Checkaero.Visible)
        Assert.Equal("Male", form.gender.Text)
        form.Dispose()
    End Sub

    <Fact>
    Sub BatchAndMemberTypeSetTheSavedValues()
        NewDatabase()
        Dim form As Admission = OpenForm()
        ' Female is chosen first because Radionoon is shown only for female members.
        form.Radiofemale.Checked = True
        For Each choice As KeyValuePair(Of RadioButton, String) In New Dictionary(Of RadioButton, String) From {{form.Radioam, "AM"}, {form.Radionoon, "Noon"}, {form.Radiopm, "PM"}}
            choice.Key.Checked = True
            Assert.Equal(choice.Value, form.batch.Text)
        Next
        form.Radiooldmember.Checked = True
        Assert.Equal("Old", form.member.Text)
        form.Radionewmember.Checked = True
        Assert.Equal("New", form.member.Text)
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Each row expects the first day of the month that lies that many months after the admission
    ''' month, carried into the next year when needed. Monthly from 2024-12-15 gives 2025-01-01,
    ''' Quarterly from October gives 2025-01-01, Half Yearly from March gives 2024-09-01, and Yearly
    ''' from April gives 2025-04-01.
    ''' </summary>
    <Theory>
    <InlineData("Monthly", 12, "2025-01-01")>
    <InlineData("Monthly", 5, "2024-06-01")>
    <InlineData("Quarterly", 10, "2025-01-01")>
    <InlineData("Quarterly", 11, "2025-02-01")>
    <InlineData("Quarterly", 12, "2025-03-01")>
    <InlineData("Quarterly", 5, "2024-08-01")>
    <InlineData("Half Yearly", 7, "2025-01-01")>
    <InlineData("Half Yearly", 8, "2025-02-01")>
    <InlineData("Half Yearly", 9, "2025-03-01")>
    <InlineData("Half Yearly", 10, "2025-04-01")>
    <InlineData("Half Yearly", 11, "2025-05-01")>
    <InlineData("Half Yearly", 12, "2025-06-01")>
    <InlineData("Half Yearly", 3, "2024-09-01")>
    <InlineData("Yearly", 4, "2025-04-01")>
    Sub FeeModeSetsTheNextFeeDate(ByVal mode As String, ByVal month As Integer, ByVal nextFeeDate As String)
        ' On a machine whose culture reads dates month first, too.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The Finally block restores the saved culture even when an assert throws, so later tests
        ' on this thread keep the machine's culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            NewDatabase()
            Dim form As Admission = OpenForm()
            ' Day 15 shows that the result falls on the 1st whatever the admission day is.
            form.Datetimeadmin.Value = New Date(2024, month, 15)
            Dim radios As RadioButton() = {form.Radiofeesmonthly, form.Radiofeesquarterly, form.Radiofeeshalfyearly, form.Radiofeesyearly}
            ' The mode's position in this list picks the radio at the same position in radios.
            radios(Array.IndexOf({"Monthly", "Quarterly", "Half Yearly", "Yearly"}, mode)).Checked = True
            Assert.Equal(mode, form.feesmode.Text)
            ' Only the date part is compared, so any time of day the picker carries is ignored.
            Assert.Equal(Date.Parse(nextFeeDate), form.Datetimenextfees.Value.Date)
            form.Dispose()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>
    ''' The expected labels record the form's rules case by case. With PT checked, gym and cardio
    ''' drop out: "gym cardio PT" gives "Personal Trainer". PT alone reads "Personal trainer" with a
    ''' small t. The order of the parts differs between combinations, so each combination is listed
    ''' as a whole rather than built.
    ''' </summary>
    <Theory>
    <InlineData("gym", "Gym")>
    <InlineData("PT", "Personal trainer")>
    <InlineData("gym cardio PT", "Personal Trainer")>
    <InlineData("gym yoga cardio aero", "Gym + Cardio + Aerobics + Yoga")>
    <InlineData("yoga aero", "Yoga + Aerobics")>
    <InlineData("yoga cardio", "Yoga + Cardio")>
    <InlineData("cardio aero", "Cardio + Aerobics")>
    <InlineData("yoga cardio aero", "Yoga + Cardio + Aerobics")>
    <InlineData("gym PT yoga", "Personal Trainer + Yoga")>
    <InlineData("PT aero", "Personal Trainer + Aerobics")>
    <InlineData("cardio PT yoga aero", "Personal Trainer + Yoga + Aerobics")>
    Sub LeavingTheWorkoutBoxSetsTheWorkout(ByVal boxes As String, ByVal workout As String)
        NewDatabase()
        Dim form As Admission = OpenForm()
        ' Female makes the yoga and aerobics boxes visible, so they can take a check.
        form.Radiofemale.Checked = True
        For Each box As CheckBox In {form.Checkgym, form.Checkcardio, form.CheckPT, form.Checkyoga, form.Checkaero}
            ' Substring(5) drops the five letters of "Check" from each box name, giving gym,
            ' cardio, PT, yoga and aero to match against the words in boxes.
            box.Checked = boxes.Split(" "c).Contains(box.Name.Substring(5))
        Next
        form.Checkgym.Focus()
        ' Moving focus from a workout box to Txtreceiptno leaves the workout boxes, which is when
        ' the form composes the label.
        form.Txtreceiptno.Focus()
        Assert.Equal(workout, form.Lblworkoutlist.Text)
        ' Focus ends on Btnbrowse instead of Txtreceiptno, so leaving the workout boxes moves
        ' focus on by itself.
        Assert.Same(form.Btnbrowse, form.ActiveControl)
        form.Dispose()
    End Sub

    <Fact>
    Sub LeavingTheWorkoutBoxWithNoneCheckedKeepsTheText()
        NewDatabase()
        Dim form As Admission = OpenForm()
        ' With no box checked, leaving the boxes must keep whatever text the label already had.
        form.Lblworkoutlist.Text = "Gym"
        form.Checkgym.Focus()
        form.Txtreceiptno.Focus()
        Assert.Equal("Gym", form.Lblworkoutlist.Text)
        form.Dispose()
    End Sub

    <Fact>
    Sub PhotoShowsTheChosenPicture()
        NewDatabase()
        Dim form As Admission = OpenForm()
        Dim notAnImage As String = IO.Path.Combine(NewFolder(), "notes.txt")
        IO.File.WriteAllText(notAnImage, "not a picture")
        Using answers As New MessageBoxAnswers("OK")
            ChooseFile(form.OpenFileDialog1, notAnImage)
            form.Btnbrowse.PerformClick()
            ' Exactly one box, the one for the file that is not a picture, must open, and the
            ' picture stays empty.
            Assert.Single(answers.Texts)
        End Using
        Assert.Null(form.Picturephoto.Image)
        For Each format As Drawing.Imaging.ImageFormat In {Drawing.Imaging.ImageFormat.Png, Drawing.Imaging.ImageFormat.Jpeg}
            Dim photo As String = NewPhoto(format)
            ChooseFile(form.OpenFileDialog1, photo)
            form.Btnbrowse.PerformClick()
            Assert.Equal(photo, form.photo.Text)
            ' Comparing the RawFormat of the loaded image shows that the file itself was loaded,
            ' not only its path copied to photo.
            Assert.Equal(format.Guid, form.Picturephoto.Image.RawFormat.Guid)
        Next
        form.Dispose()
    End Sub

    <Fact>
    Sub ExitClosesTheFormOnYesOnly()
        NewDatabase()
        Dim form As Admission = OpenForm()
        Using answers As New MessageBoxAnswers("No")
            form.Btnexit.PerformClick()
            ' Answering No to the exit question leaves the form open; only Yes disposes it.
            Assert.Equal({"آیا می خواهید خارج شوید؟"}, answers.Texts)
        End Using
        Assert.False(form.IsDisposed)
        Using answers As New MessageBoxAnswers("Yes")
            form.Btnexit.PerformClick()
        End Using
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Sub NameTakesLettersAndSpacesOnly()
        NewDatabase()
        Dim form As Admission = OpenForm()
        Using answers As New MessageBoxAnswers("OK")
            ' The digit is refused with one box and dropped, while the Persian letter at the end
            ' is kept, so letters outside ASCII count as letters.
            TypeKeys(form.Txtname, "Ali 2Rezaی")
            Assert.Equal({"با عرض پوزش فقط نویسه ها و فاصله ها مجاز هستند!!"}, answers.Texts)
        End Using
        Assert.Equal("Ali Rezaی", form.Txtname.Text)
        form.Dispose()
    End Sub

    <Fact>
    Sub NumberFieldsTakeDigitsOnly()
        NewDatabase()
        ' A fresh form for each field keeps one field's message boxes from being counted with
        ' another's.
        For Each field As Func(Of Admission, TextBox) In {Function(f As Admission) f.Txtpno, Function(f As Admission) f.Txtpno2, Function(f As Admission) f.Txtheight, Function(f As Admission) f.Txtweight, Function(f As Admission) f.Txtreceiptno, Function(f As Admission) f.Txtfeesans}
            Dim form As Admission = OpenForm()
            Using answers As New MessageBoxAnswers("OK")
                TypeKeys(field(form), "12a3")
                ' Only the start of the text is matched, and Assert.Single proves that the one
                ' rejected letter opened exactly one box.
                Assert.StartsWith("با عرض پوزش فقط ارقام مجاز هستند", Assert.Single(answers.Texts))
            End Using
            Assert.Equal("123", field(form).Text)
            form.Dispose()
        Next
    End Sub

    <Fact>
    Sub PhoneNeedsTenDigitsToBeLeft()
        NewDatabase()
        Dim form As Admission = OpenForm()
        ' An empty number and a nine-digit number both fail, and focus is pulled back to Txtpno.
        For Each phone As String In {"", "091234567"}
            form.Txtpno.Text = phone
            form.Txtpno.Focus()
            Using answers As New MessageBoxAnswers("OK")
                form.Txtpno2.Focus()
                Assert.Equal({"لطفا شماره 10 رقمی را وارد کنید"}, answers.Texts)
            End Using
            Assert.Same(form.Txtpno, form.ActiveControl)
        Next
        form.Txtpno.Text = "0912345678"
        form.Datetimeadmin.Focus()
        ' With ten digits, focus does not go to the control asked for but to Txtpno2, the next
        ' field in form order.
        Assert.Same(form.Txtpno2, form.ActiveControl)

        ' The alternate phone is optional: left empty, it passes.
        Using answers As New MessageBoxAnswers()
            form.Txtaddress.Focus()
            Assert.Empty(answers.Texts)
        End Using
        Assert.Same(form.Datetimeadmin, form.ActiveControl)
        form.Txtpno2.Focus()
        ' A number with a plus sign and more than ten characters is refused just as a short one
        ' is.
        form.Txtpno2.Text = "+982112345678"
        Using answers As New MessageBoxAnswers("OK")
            form.Txtaddress.Focus()
            Assert.Single(answers.Texts)
        End Using
        Assert.Same(form.Txtpno2, form.ActiveControl)
        form.Txtpno2.Text = "0211234567"
        form.Txtaddress.Focus()
        ' A ten-digit alternate number passes, and focus moves on to Datetimeadmin.
        Assert.Same(form.Datetimeadmin, form.ActiveControl)
        form.Dispose()
    End Sub

    <Fact>
    Sub LeavingAFieldMovesToTheNextInFormOrder()
        NewDatabase()
        Dim form As Admission = OpenForm()
        ' Each Focus call leaves the control that is active at that moment, and the form then
        ' sends focus to the field that follows it, whatever was asked for. The chain traced here
        ' runs from Radiomale to Datetimebirth, to Txtaddress, to Txtheight, and later to Txtpno.
        ' The empty Texts list shows that none of these leaves opens a box.
        Using answers As New MessageBoxAnswers()
            form.Radiomale.Focus()
            form.Txtaddress.Focus()
            Assert.Same(form.Datetimebirth, form.ActiveControl)
            form.Txtheight.Focus()
            Assert.Same(form.Txtaddress, form.ActiveControl)
            form.Txtpno.Focus()
            Assert.Same(form.Txtheight, form.ActiveControl)
            form.Txtweight.Focus()
            form.Txtpno2.Focus()
            Assert.Same(form.Txtpno, form.ActiveControl)
            Assert.Empty(answers.Texts)
        End Using
        form.Dispose()
    End Sub

End Class
