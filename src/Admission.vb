''' <summary>
''' Adds and edits rows of the admission table through one form, and keeps one extrafees row per
''' form number. Radio and check handlers write each choice into hidden labels (gender, batch,
''' member, feesmode, Lblworkoutlist). Both the save in Btnnew_Click and the update in Button1_Click
''' read those labels, not the controls. On load the next form number comes from the last admission
''' row. Btnedit_Click fills ComboBox1 with names, and picking one loads that row and its ID into
''' Lblformno, which Button1_Click then uses as the update key. Leave handlers use MoveFocus to set
''' a fixed focus path, and KeyPress handlers limit what each text box accepts.
''' </summary>
Public Class Admission

    Private Sub Admission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Noon batch, yoga and aerobics controls start hidden and are shown only by
        ' Radiofemale_CheckedChanged. GroupBox12 stays hidden until Btnedit_Click shows it.
        Radionoon.Visible = False
        Checkyoga.Visible = False
        Checkaero.Visible = False
        GroupBox12.Visible = False
        Try
            ' Select * returns every column, but only column 0, the ID, is read here.
            Dim ocountform As New OleDb.OleDbCommand("Select * from admission", om)
            om.Open()
            ' Every row is read and Lblformno keeps column 0 of the last row returned, so the next
            ' form number is that row's ID plus 1. On an empty table, Lblformno stays "", Val gives
            ' 0, and the first form number is 1.
            Dim oforms As OleDb.OleDbDataReader = ocountform.ExecuteReader()
            While oforms.Read
                Lblformno.Text = oforms(0)
            End While
            Lblformno.Text = Val(Lblformno.Text) + 1
            oforms.Close()
            om.Close()

            Dim oads As New OleDb.OleDbDataAdapter("Select * from admission", om)
            Dim ds As New DataSet
            oads.Fill(ds, "admission")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            ' An error can happen between Open and Close, so om is closed here only when it is
            ' still open. Every handler in this form that runs a command follows this pattern and
            ' calls Open itself, so each one expects om to be closed when it starts.
            If om.State = ConnectionState.Open Then
                om.Close()
            End If
        End Try
    End Sub

    Private Sub Radiofemale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiofemale.CheckedChanged
        ' Only female members can pick the Noon batch, yoga and aerobics. These controls are only
        ' shown and hidden, so hiding them leaves any check or selection on them as it was, and
        ' GroupBox4_Leave still reads their Checked state.
        Radionoon.Visible = True
        Checkyoga.Visible = True
        Checkaero.Visible = True
        gender.Text = "Female"
    End Sub

    Private Sub Radiomale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiomale.CheckedChanged
        Radionoon.Visible = False
        Checkyoga.Visible = False
        Checkaero.Visible = False
        gender.Text = "Male"
    End Sub

    Private Sub Btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbrowse.Click
        Try
            ' Cancelling the dialog leaves photo and the picture unchanged. On OK only the file
            ' path is stored, and the insert saves that path, not the image itself.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                photo.Text = OpenFileDialog1.FileName
                Me.ShowPhoto()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Opening Photo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub ShowPhoto()
        ' An empty path clears the picture, so a loaded record with an empty photo column does not
        ' keep the previous member's picture.
        If photo.Text <> "" Then
            Try
                ' Image.FromFile keeps the file open while the image is shown, so the image shown
                ' before is disposed.
                Dim oldPhoto As Image = Picturephoto.Image
                Picturephoto.Image = Image.FromFile(photo.Text)
                If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
            Catch ex As Exception
                ' If FromFile throws, the assignment never happens, so the earlier picture stays
                ' shown and is not disposed, while photo.Text already holds the new path.
                MessageBox.Show(ex.Message, "خطا در بارگذاری عکس", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            Picturephoto.Image = Nothing
        End If
    End Sub

    Private Sub Btnnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnnew.Click
        ' Cancel only clears the text boxes, and the radio and check
        ' selections stay.
        If MsgBox("آیا می خواهید جزئیات ذخیره شوند؟", MsgBoxStyle.OkCancel, Me.Text) = vbOK Then
            ' The checks run in form order, and only the first missing field is reported. The
            ' hidden labels gender, batch, member, feesmode and photo are "" until a choice is
            ' made.
            If Txtname.Text = "" Then
                MsgBox("لطفا نام عضو را وارد کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf Txtaddress.Text = "" Then
                MsgBox("لطفا آدرس عضو را وارد کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf gender.Text = "" Then
                MsgBox("لطفا جنسیت عضو را انتخاب کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf Txtpno.Text = "" Then
                MsgBox("لطفا شماره تماس 10 رقمی را وارد کنید ", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf Datetimeadmin.Text = "" Then
                MsgBox("لطفا تاریخ پذیرش را وارد کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf batch.Text = "" Then
                MsgBox("لطفا دسته عضو را مشخص کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf member.Text = "" Then
                MsgBox("لطفا نوع عضو را انتخاب کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf Lblworkoutlist.Text = "" Then
                MsgBox("لطفا تمرین عضو را از گزینه ها انتخاب کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf photo.Text = "" Then
                MsgBox("لطفا یک عکس را بارگذاری کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf feesmode.Text = "" Then
                MsgBox("لطفا نوع شهریه عضو را انتخاب کنید", MsgBoxStyle.Exclamation, Me.Text)
            ElseIf Txtreceiptno.Text = "" Then
                MsgBox("لطفا شماره رسید شهریه را وارد کنید.", MsgBoxStyle.Exclamation, Me.Text)
            Else
                Try
                    ' The insert has no column list, so the 17 values must follow the table's
                    ' column order: ID, name, gender, address, two phones, admission date, batch,
                    ' member, workout, photo path, fee mode, fees, receipt number, birth date,
                    ' height and weight. ComboBox1_SelectedIndexChanged reads the columns back by
                    ' these same positions.
                    Dim cmdAdmission As New OleDb.OleDbCommand("Insert into admission Values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", om)
                    ' The ID goes in as the Double from Val, for example "42" gives 42. The birth
                    ' date is turned into text with CStr, while the admission date uses the
                    ' picker's own Text.
                    For Each value As Object In New Object() {Val(Lblformno.Text), Txtname.Text, gender.Text, Txtaddress.Text, Txtpno.Text, Txtpno2.Text, Datetimeadmin.Text, batch.Text, member.Text, Lblworkoutlist.Text, photo.Text, feesmode.Text, Txtfeesans.Text, Txtreceiptno.Text, CStr(Datetimebirth.Value), Txtheight.Text, Txtweight.Text}
                        ' OleDb binds ? placeholders by position, not by name, so the values must
                        ' be added in the placeholders' order.
                        cmdAdmission.Parameters.AddWithValue("?", value)
                    Next
                    om.Open()
                    cmdAdmission.ExecuteNonQuery()
                    ' The success message shows before the extrafees insert. If that second insert
                    ' fails, the admission row is already written, the error is shown and the form
                    ' stays open.
                    MsgBox("Data Successfully Saved!", MsgBoxStyle.Information, Me.Text)
                    om.Close()

                    ' The extrafees row uses the admission's form number as its ID and stores the
                    ' due date that the fee radio handlers last computed from the admission date.
                    ' Button1_Click later updates only its name.
                    Dim cmdFees As New OleDb.OleDbCommand("Insert into extrafees values(?,?,?)", om)
                    cmdFees.Parameters.AddWithValue("?", Val(Lblformno.Text))
                    cmdFees.Parameters.AddWithValue("?", Txtname.Text)
                    cmdFees.Parameters.AddWithValue("?", Datetimenextfees.Text)
                    om.Open()
                    cmdFees.ExecuteNonQuery()
                    om.Close()
                    Me.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
                    If om.State = ConnectionState.Open Then
                        om.Close()
                    End If
                End Try
            End If
        Else
            Txtaddress.Text = ""
            Txtname.Text = ""
            Txtpno.Text = ""
            Txtpno2.Text = ""
            Txtreceiptno.Text = ""
            Txtfeesans.Text = ""
        End If
    End Sub

    Private Sub Radioam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radioam.CheckedChanged
        ' batch holds the exact text stored in the Batch column. ComboBox1_SelectedIndexChanged
        ' maps these three strings back to the radios, and any other value checks Radiopm.
        batch.Text = "AM"
    End Sub

    Private Sub Radionoon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radionoon.CheckedChanged
        batch.Text = "Noon"
    End Sub

    Private Sub Radiopm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiopm.CheckedChanged
        batch.Text = "PM"
    End Sub

    Private Sub Radionewmember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radionewmember.CheckedChanged
        ' New and Old are the only member values written here. When a record is loaded, any value
        ' other than New checks Radiooldmember.
        member.Text = "New"
    End Sub

    Private Sub Radiooldmember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiooldmember.CheckedChanged
        member.Text = "Old"
    End Sub

    Private Sub Radiofeesmonthly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiofeesmonthly.CheckedChanged
        feesmode.Text = "Monthly"
        ' The next fee date is always the 1st of the following month. December wraps to January of
        ' the next year. For example, an admission in December 2023 gives 1-1-2024.
        If Datetimeadmin.Value.Month = 12 Then
            ' Month - 11 is always 1 here, because this branch runs only for December.
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 11, 1)
        Else
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year, Datetimeadmin.Value.Month + 1, 1)
        End If
    End Sub

    Private Sub Radiofeesquarterly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiofeesquarterly.CheckedChanged
        feesmode.Text = "Quarterly"
        ' Admission months 10 to 12 roll into the next year. October gives 10 - 9 = 1, so October
        ' 2023 becomes 1-1-2024, November gives February and December gives March. Other months
        ' add 3 in the same year, for example May gives 1-8.
        If Datetimeadmin.Value.Month = 12 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 9, 1)
        ElseIf Datetimeadmin.Value.Month = 11 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 9, 1)
        ElseIf Datetimeadmin.Value.Month = 10 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 9, 1)
        Else
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year, Datetimeadmin.Value.Month + 3, 1)
        End If
    End Sub

    Private Sub Radiofeeshalfyearly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiofeeshalfyearly.CheckedChanged
        feesmode.Text = "Half Yearly"
        ' Months 7 to 12 move six months into the next year. September gives 9 - 6 = 3, so
        ' September 2023 becomes 1-3-2024. Months 1 to 6 add 6 in the same year, for example June
        ' gives 1-12.
        If Datetimeadmin.Value.Month = 12 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 6, 1)
        ElseIf Datetimeadmin.Value.Month = 11 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 6, 1)
        ElseIf Datetimeadmin.Value.Month = 10 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 6, 1)
        ElseIf Datetimeadmin.Value.Month = 9 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 6, 1)
        ElseIf Datetimeadmin.Value.Month = 8 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 6, 1)
        ElseIf Datetimeadmin.Value.Month = 7 Then
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month - 6, 1)
        Else
            Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year, Datetimeadmin.Value.Month + 6, 1)
        End If
    End Sub

    Private Sub Radiofeesyearly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radiofeesyearly.CheckedChanged
        feesmode.Text = "Yearly"
        ' Yearly keeps the admission month and moves to its 1st one year later, for example March
        ' 2023 gives 1-3-2024. As in every fee mode, the day of admission is dropped.
        Datetimenextfees.Value = New Date(Datetimeadmin.Value.Year + 1, Datetimeadmin.Value.Month, 1)
    End Sub

    Private Sub Btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnedit.Click
        GroupBox12.Visible = True
        ' Edit is disabled after the first click, because each click would append every name again
        ' with Items.Add.
        Btnedit.Enabled = False
        Try
            Dim oread As New OleDb.OleDbCommand("Select * from admission", om)
            om.Open()
            Dim omread As OleDb.OleDbDataReader = oread.ExecuteReader()
            While omread.Read
                ' Column 1 is the member name, the same value ComboBox1_SelectedIndexChanged later
                ' matches with M_name=?. A name shared by several rows is listed once for each
                ' row.
                ComboBox1.Items.Add(omread(1))
            End While
            omread.Close()
            om.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If om.State = ConnectionState.Open Then
                om.Close()
            End If
        End Try
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        ' Focus moves to the exit button first. Answering No leaves the form open as it was.
        Btnexit.Focus()
        If MsgBox("آیا می خواهید خارج شوید؟", MsgBoxStyle.YesNo, Me.Text) = vbYes Then
            Me.Close()
        Else
            Me.Show()
        End If
    End Sub

    Private Sub GroupBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox4.Leave
        If movingFocus Then Exit Sub
        ' The checks run in sequence and each match overwrites the label, so the last matching
        ' rule wins. With gym and yoga checked, the label goes Gym, then Yoga, then Gym + Yoga.
        ' With nothing checked, the label keeps its old text, which stays "" on a new form and
        ' fails the workout check in Btnnew_Click.
        If Checkgym.Checked = True Then
            Lblworkoutlist.Text = "Gym"
        End If
        If Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Aerobics"
        End If
        If Checkcardio.Checked = True Then
            Lblworkoutlist.Text = "Cardio"
        End If
        If CheckPT.Checked = True Then
            Lblworkoutlist.Text = "Personal trainer"
        End If
        If Checkyoga.Checked = True Then
            Lblworkoutlist.Text = "Yoga"
        End If
        If Checkgym.Checked = True And Checkcardio.Checked = True Then
            Lblworkoutlist.Text = "Gym + Cardio"
        End If
        ' Every pair with personal trainer ends as Personal Trainer, and so do gym, cardio and
        ' personal trainer together, unless a later rule with yoga or aerobics matches.
        If Checkgym.Checked = True And CheckPT.Checked = True Then
            Lblworkoutlist.Text = "Personal Trainer"
        End If
        If CheckPT.Checked = True And Checkcardio.Checked = True Then
            Lblworkoutlist.Text = "Personal Trainer"
        End If
        If Checkgym.Checked = True And Checkcardio.Checked = True And CheckPT.Checked = True Then
            Lblworkoutlist.Text = "Personal Trainer"
        End If
        If Checkgym.Checked = True And Checkyoga.Checked = True Then
            Lblworkoutlist.Text = "Gym + Yoga"
        End If
        If Checkgym.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Gym + Aerobics"
        End If
        If Checkyoga.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Yoga + Aerobics"
        End If
        If Checkyoga.Checked = True And Checkcardio.Checked = True Then
            Lblworkoutlist.Text = "Yoga + Cardio"
        End If
        If Checkcardio.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Cardio + Aerobics"
        End If
        If Checkyoga.Checked = True And Checkcardio.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Yoga + Cardio + Aerobics"
        End If
        If Checkgym.Checked = True And Checkyoga.Checked = True And Checkcardio.Checked = True Then
            Lblworkoutlist.Text = "Gym + Yoga + Cardio"
        End If
        If Checkgym.Checked = True And Checkyoga.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Gym + Yoga + Aerobics"
        End If
        If Checkgym.Checked = True And Checkcardio.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Gym + Cardio + Aerobics"
        End If
        ' Gym, cardio, aerobics and yoga together give this text. Adding personal trainer lets the
        ' rules below replace it, so all five checked end as Personal Trainer + Yoga + Aerobics.
        If Checkgym.Checked = True And Checkcardio.Checked = True And Checkaero.Checked = True And Checkyoga.Checked = True Then
            Lblworkoutlist.Text = "Gym + Cardio + Aerobics + Yoga"
        End If
        If CheckPT.Checked = True And Checkyoga.Checked = True Then
            Lblworkoutlist.Text = "Personal Trainer + Yoga"
        End If
        If CheckPT.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Personal Trainer + Aerobics"
        End If
        If CheckPT.Checked = True And Checkyoga.Checked = True And Checkaero.Checked = True Then
            Lblworkoutlist.Text = "Personal Trainer + Yoga + Aerobics"
        End If
        ' After the workout choices, focus goes to the Browse button as the next step of the fixed
        ' path.
        MoveFocus(Btnbrowse)
    End Sub

    ''' <summary>
    ''' Under Mono, a Focus call in a Leave handler raises Leave on the control the focus was
    ''' heading to, which was never entered. The Leave handlers skip such a Leave.
    ''' </summary>
    Private movingFocus As Boolean

    Private Sub MoveFocus(ByVal target As Control)
        ' The flag is set before Focus and cleared after it. Any Leave raised during the Focus
        ' call sees True and returns, while a later Leave caused by the user sees False.
        movingFocus = True
        target.Focus()
        movingFocus = False
    End Sub

    Private Sub GroupBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox5.Leave
        If movingFocus Then Exit Sub
        ' The fixed path from GroupBox5 goes to the birth date, then the address, then height.
        MoveFocus(Datetimebirth)
    End Sub

    Private Sub Datetimebirth_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Datetimebirth.Leave
        If movingFocus Then Exit Sub
        MoveFocus(Txtaddress)
    End Sub

    Private Sub Txtaddress_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtaddress.Leave
        If movingFocus Then Exit Sub
        MoveFocus(Txtheight)
    End Sub

    Private Sub GroupBox11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox11.Leave
        If movingFocus Then Exit Sub
        ' Leaving GroupBox11 jumps to the main phone, which then leads to the alternate phone and
        ' the admission date.
        MoveFocus(Txtpno)
    End Sub

    Private Sub Txtname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtname.KeyPress
        ' Control characters such as Backspace always pass. Letters and whitespace also pass,
        ' including non-Latin letters, because Char.IsLetter tests the Unicode category. Any other
        ' key is swallowed by setting Handled, and a message is shown.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsLetter(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        MsgBox("با عرض پوزش فقط نویسه ها و فاصله ها مجاز هستند!!", MsgBoxStyle.Information, "Name")
        Txtname.Focus()
    End Sub

    Private Sub Txtpno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtpno.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            Exit Sub
        End If

        e.Handled = True
        MsgBox("با عرض پوزش فقط ارقام مجاز هستند!!", MsgBoxStyle.Information, "Verify")
        Txtpno.Focus()
    End Sub

    Private Sub Txtpno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtpno.Leave
        If movingFocus Then Exit Sub
        ' Both tests are evaluated, because And does not short-circuit. CChar takes only the first
        ' character, and Len(Trim()) must be exactly 10. For example, 0912345678 passes, while a
        ' 9-digit entry shows the error and focus is sent back to the box.
        If Char.IsNumber(CChar(Txtpno.Text)) And Len(Trim(Txtpno.Text)) = 10 Then
            MoveFocus(Txtpno2)
        Else
            MessageBox.Show("لطفا شماره 10 رقمی را وارد کنید", "نه حروف الفبا  !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MoveFocus(Txtpno)
        End If
    End Sub

    Private Sub Txtpno2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtpno2.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        MsgBox("با عرض پوزش فقط ارقام مجاز هستند", MsgBoxStyle.Information, "Verify")
        Txtpno2.Focus()
    End Sub

    Private Sub Txtpno2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtpno2.Leave
        If movingFocus Then Exit Sub
        ' The alternate phone is optional, so an empty field passes. Otherwise only the first
        ' character is tested here, and the length is not checked.
        If Txtpno2.Text = "" Or Char.IsNumber(CChar(Txtpno2.Text)) Then
            MoveFocus(Datetimeadmin)
        Else
            MessageBox.Show("لطفا شماره 10 رقمی را وارد کنید", "نه حروف الفبا  !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MoveFocus(Txtpno2)
        End If
    End Sub

    Private Sub Txtheight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtheight.KeyPress
        ' Height and weight accept digits only, so no decimal point can be typed. They go to the
        ' table as text.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        MsgBox("با عرض پوزش فقط ارقام مجاز هستند!!", MsgBoxStyle.Information, "Verify")
        Txtheight.Focus()
    End Sub

    Private Sub Txtweight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtweight.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        MsgBox("با عرض پوزش فقط ارقام مجاز هستند!!", MsgBoxStyle.Information, "Verify")
        Txtweight.Focus()
    End Sub

    Private Sub Txtreceiptno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtreceiptno.KeyPress
        ' Receipt number and fees accept digits only. Btnnew_Click requires a receipt number but
        ' not a fees amount.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        MsgBox("با عرض پوزش فقط ارقام مجاز هستند!!", MsgBoxStyle.Information, "Verify")
        Txtreceiptno.Focus()
    End Sub

    Private Sub Txtfeesans_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtfeesans.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf Char.IsDigit(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        MsgBox("با عرض پوزش فقط ارقام مجاز هستند!!", MsgBoxStyle.Information, "Verify")
        Txtfeesans.Focus()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' New is disabled while a record is loaded, because Lblformno now holds an existing ID that
        ' an insert would reuse.
        Btnnew.Enabled = False
        Try
            ' The record is matched by name, not by ID. The parameter binds ComboBox1.Text, which
            ' after a selection is the chosen item's text.
            Dim oread1 As New OleDb.OleDbCommand("Select * from admission where M_name=?", om)
            oread1.Parameters.AddWithValue("?", ComboBox1.Text)
            om.Open()
            Dim omread1 As OleDb.OleDbDataReader = oread1.ExecuteReader()
            ' If several rows share this name, the loop leaves the last row's values on the form.
            ' Lblformno then holds that row's ID, which Button1_Click uses as the update key.
            While omread1.Read()
                Lblformno.Text = omread1(0)
                Txtname.Text = omread1(1)
                ' Column positions follow the insert order in Btnnew_Click: 14 is the birth date
                ' and 6 the admission date, both read into the pickers as dates. A DBNull column
                ' makes its conversion throw, which stops the loop with the form partly filled,
                ' and the Catch reports it.
                Datetimebirth.Value = omread1(14)
                Txtaddress.Text = omread1(3)
                Txtpno.Text = omread1(4)
                Txtpno2.Text = omread1(5)
                Datetimeadmin.Value = omread1(6)
                Txtreceiptno.Text = omread1(13)
                Txtfeesans.Text = omread1(12)
                photo.Text = omread1(10)
                Txtheight.Text = omread1(15)
                Txtweight.Text = omread1(16)

                gender.Text = omread1(2)
                If gender.Text = "Male" Then
                    ' When this changes a radio, its CheckedChanged handler runs and writes the
                    ' same text back into gender. For Radiofemale it also shows the Noon and
                    ' female-only workout controls. Any gender other than Male checks Radiofemale.
                    Radiomale.Checked = True
                Else
                    Radiofemale.Checked = True
                End If
                batch.Text = omread1(7)
                If batch.Text = "AM" Then
                    Radioam.Checked = True
                ElseIf batch.Text = "Noon" Then
                    Radionoon.Checked = True
                Else
                    Radiopm.Checked = True
                End If
                member.Text = omread1(8)
                If member.Text = "New" Then
                    Radionewmember.Checked = True
                Else
                    Radiooldmember.Checked = True
                End If
                ' The workout text goes only into the label, and the check boxes are not set from
                ' it. Leaving GroupBox4 afterwards rebuilds the label from the checked boxes and
                ' keeps the loaded text only when none is checked.
                Lblworkoutlist.Text = omread1(9)
                ' No fee radio is checked here, so Datetimenextfees is not recalculated, and the
                ' extrafees due date is left as it was.
                feesmode.Text = omread1(11)

            End While
            ' This runs after the loop so that the photo path of the last row read is used. If the
            ' file is missing, ShowPhoto reports the error.
            ShowPhoto()
            omread1.Close()
            om.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If om.State = ConnectionState.Open Then
                om.Close()
            End If
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            ' This update names its columns, so only the placeholder order matters: the 16 field
            ' values first, then the ID for the WHERE clause last.
            Dim cmdUpdate As New OleDb.OleDbCommand("Update admission set M_name=?,gender=?,address=?,contno1=?,contno2=?,A_date=?,Batch=?,member=?,workout=?,photo=?,feesmode=?,fees=?,receiptno=?,birthdate=?,height=?,weight=? where ID=?", om)
            ' The admission date goes in as a Date with its time part removed, and the birth date
            ' as the picker's full Date value. The ID from Lblformno comes last to match ID=?.
            For Each value As Object In New Object() {Txtname.Text, gender.Text, Txtaddress.Text, Txtpno.Text, Txtpno2.Text, Datetimeadmin.Value.Date, batch.Text, member.Text, Lblworkoutlist.Text, photo.Text, feesmode.Text, Txtfeesans.Text, Txtreceiptno.Text, Datetimebirth.Value, Txtheight.Text, Txtweight.Text, Val(Lblformno.Text)}
                cmdUpdate.Parameters.AddWithValue("?", value)
            Next
            om.Open()
            ' If no row has this ID, for example when Lblformno still holds the new form number
            ' because no name was chosen, nothing changes and the success message still shows.
            cmdUpdate.ExecuteNonQuery()
            MsgBox("بروز رسانی با موفقیت ثبت شد.....!", MsgBoxStyle.Information, Me.Text)
            om.Close()

            ' Only the name is copied to the extrafees row with the same ID, so its due date keeps
            ' the value saved at admission.
            Dim cmdFeesUpdate As New OleDb.OleDbCommand("Update extrafees set Member_Name=? where ID=?", om)
            cmdFeesUpdate.Parameters.AddWithValue("?", Txtname.Text)
            cmdFeesUpdate.Parameters.AddWithValue("?", Val(Lblformno.Text))
            om.Open()
            cmdFeesUpdate.ExecuteNonQuery()
            om.Close()
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
            If om.State = ConnectionState.Open Then
                om.Close()
            End If
        End Try
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub
End Class
