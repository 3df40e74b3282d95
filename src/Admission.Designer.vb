<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Admission
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Admission))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Txtweight = New System.Windows.Forms.TextBox()
        Me.Txtheight = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Datetimebirth = New System.Windows.Forms.DateTimePicker()
        Me.batch = New System.Windows.Forms.Label()
        Me.gender = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Lblworkoutlist = New System.Windows.Forms.Label()
        Me.Checkaero = New System.Windows.Forms.CheckBox()
        Me.Checkyoga = New System.Windows.Forms.CheckBox()
        Me.CheckPT = New System.Windows.Forms.CheckBox()
        Me.Checkcardio = New System.Windows.Forms.CheckBox()
        Me.Checkgym = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.member = New System.Windows.Forms.Label()
        Me.Radiooldmember = New System.Windows.Forms.RadioButton()
        Me.Radionewmember = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Radiopm = New System.Windows.Forms.RadioButton()
        Me.Radionoon = New System.Windows.Forms.RadioButton()
        Me.Radioam = New System.Windows.Forms.RadioButton()
        Me.Datetimeadmin = New System.Windows.Forms.DateTimePicker()
        Me.Txtpno2 = New System.Windows.Forms.TextBox()
        Me.Txtpno = New System.Windows.Forms.TextBox()
        Me.Txtaddress = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Radiofemale = New System.Windows.Forms.RadioButton()
        Me.Radiomale = New System.Windows.Forms.RadioButton()
        Me.Txtname = New System.Windows.Forms.TextBox()
        Me.Lblbatch = New System.Windows.Forms.Label()
        Me.Lblworkout = New System.Windows.Forms.Label()
        Me.Lblmember = New System.Windows.Forms.Label()
        Me.Lblgender = New System.Windows.Forms.Label()
        Me.Lbladmindate = New System.Windows.Forms.Label()
        Me.Lblpno2 = New System.Windows.Forms.Label()
        Me.Lblpno = New System.Windows.Forms.Label()
        Me.Lbladdress = New System.Windows.Forms.Label()
        Me.Lblname = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Lbltitle = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.photo = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Txtfeesans = New System.Windows.Forms.TextBox()
        Me.Txtreceiptno = New System.Windows.Forms.TextBox()
        Me.LblFees = New System.Windows.Forms.Label()
        Me.Lblreceiptno = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.feesmode = New System.Windows.Forms.Label()
        Me.Radiofeesyearly = New System.Windows.Forms.RadioButton()
        Me.Radiofeeshalfyearly = New System.Windows.Forms.RadioButton()
        Me.Radiofeesquarterly = New System.Windows.Forms.RadioButton()
        Me.Radiofeesmonthly = New System.Windows.Forms.RadioButton()
        Me.Lblfeestitle = New System.Windows.Forms.Label()
        Me.Btnbrowse = New System.Windows.Forms.Button()
        Me.Picturephoto = New System.Windows.Forms.PictureBox()
        Me.Datetimenextfees = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Btnexit = New System.Windows.Forms.Button()
        Me.Btnedit = New System.Windows.Forms.Button()
        Me.Btnnew = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Lblformno = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.Picturephoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Datetimebirth)
        Me.GroupBox1.Controls.Add(Me.batch)
        Me.GroupBox1.Controls.Add(Me.gender)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Datetimeadmin)
        Me.GroupBox1.Controls.Add(Me.Txtpno2)
        Me.GroupBox1.Controls.Add(Me.Txtpno)
        Me.GroupBox1.Controls.Add(Me.Txtaddress)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Txtname)
        Me.GroupBox1.Controls.Add(Me.Lblbatch)
        Me.GroupBox1.Controls.Add(Me.Lblworkout)
        Me.GroupBox1.Controls.Add(Me.Lblmember)
        Me.GroupBox1.Controls.Add(Me.Lblgender)
        Me.GroupBox1.Controls.Add(Me.Lbladmindate)
        Me.GroupBox1.Controls.Add(Me.Lblpno2)
        Me.GroupBox1.Controls.Add(Me.Lblpno)
        Me.GroupBox1.Controls.Add(Me.Lbladdress)
        Me.GroupBox1.Controls.Add(Me.Lblname)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(518, 484)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "جزئیات عضو"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Txtweight)
        Me.GroupBox11.Controls.Add(Me.Txtheight)
        Me.GroupBox11.Controls.Add(Me.Label6)
        Me.GroupBox11.Controls.Add(Me.Label5)
        Me.GroupBox11.Location = New System.Drawing.Point(378, 113)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(133, 68)
        Me.GroupBox11.TabIndex = 25
        Me.GroupBox11.TabStop = False
        '
        'Txtweight
        '
        Me.Txtweight.Location = New System.Drawing.Point(64, 41)
        Me.Txtweight.Name = "Txtweight"
        Me.Txtweight.Size = New System.Drawing.Size(57, 22)
        Me.Txtweight.TabIndex = 3
        '
        'Txtheight
        '
        Me.Txtheight.Location = New System.Drawing.Point(64, 14)
        Me.Txtheight.Name = "Txtheight"
        Me.Txtheight.Size = New System.Drawing.Size(57, 22)
        Me.Txtheight.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 14)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "وزن"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "قد"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(304, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "تاریخ تولد"
        '
        'Datetimebirth
        '
        Me.Datetimebirth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datetimebirth.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datetimebirth.Location = New System.Drawing.Point(378, 74)
        Me.Datetimebirth.Name = "Datetimebirth"
        Me.Datetimebirth.Size = New System.Drawing.Size(134, 23)
        Me.Datetimebirth.TabIndex = 23
        '
        'batch
        '
        Me.batch.AutoSize = True
        Me.batch.Location = New System.Drawing.Point(394, 230)
        Me.batch.Name = "batch"
        Me.batch.Size = New System.Drawing.Size(0, 14)
        Me.batch.TabIndex = 22
        Me.batch.Visible = False
        '
        'gender
        '
        Me.gender.AutoSize = True
        Me.gender.Location = New System.Drawing.Point(284, 79)
        Me.gender.Name = "gender"
        Me.gender.Size = New System.Drawing.Size(0, 14)
        Me.gender.TabIndex = 21
        Me.gender.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Lblworkoutlist)
        Me.GroupBox4.Controls.Add(Me.Checkaero)
        Me.GroupBox4.Controls.Add(Me.Checkyoga)
        Me.GroupBox4.Controls.Add(Me.CheckPT)
        Me.GroupBox4.Controls.Add(Me.Checkcardio)
        Me.GroupBox4.Controls.Add(Me.Checkgym)
        Me.GroupBox4.Location = New System.Drawing.Point(128, 336)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 142)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        '
        'Lblworkoutlist
        '
        Me.Lblworkoutlist.AutoSize = True
        Me.Lblworkoutlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblworkoutlist.Location = New System.Drawing.Point(74, 119)
        Me.Lblworkoutlist.Name = "Lblworkoutlist"
        Me.Lblworkoutlist.Size = New System.Drawing.Size(0, 16)
        Me.Lblworkoutlist.TabIndex = 5
        '
        'Checkaero
        '
        Me.Checkaero.AutoSize = True
        Me.Checkaero.Location = New System.Drawing.Point(209, 65)
        Me.Checkaero.Name = "Checkaero"
        Me.Checkaero.Size = New System.Drawing.Size(61, 18)
        Me.Checkaero.TabIndex = 4
        Me.Checkaero.Text = "ایروبیک"
        Me.Checkaero.UseVisualStyleBackColor = True
        '
        'Checkyoga
        '
        Me.Checkyoga.AutoSize = True
        Me.Checkyoga.Location = New System.Drawing.Point(209, 25)
        Me.Checkyoga.Name = "Checkyoga"
        Me.Checkyoga.Size = New System.Drawing.Size(44, 18)
        Me.Checkyoga.TabIndex = 3
        Me.Checkyoga.Text = "یوگا"
        Me.Checkyoga.UseVisualStyleBackColor = True
        '
        'CheckPT
        '
        Me.CheckPT.AutoSize = True
        Me.CheckPT.Location = New System.Drawing.Point(39, 87)
        Me.CheckPT.Name = "CheckPT"
        Me.CheckPT.Size = New System.Drawing.Size(97, 18)
        Me.CheckPT.TabIndex = 2
        Me.CheckPT.Text = "مربی شخصی"
        Me.CheckPT.UseVisualStyleBackColor = True
        '
        'Checkcardio
        '
        Me.Checkcardio.AutoSize = True
        Me.Checkcardio.Location = New System.Drawing.Point(39, 51)
        Me.Checkcardio.Name = "Checkcardio"
        Me.Checkcardio.Size = New System.Drawing.Size(54, 18)
        Me.Checkcardio.TabIndex = 1
        Me.Checkcardio.Text = "کاردیو"
        Me.Checkcardio.UseVisualStyleBackColor = True
        '
        'Checkgym
        '
        Me.Checkgym.AutoSize = True
        Me.Checkgym.Location = New System.Drawing.Point(39, 17)
        Me.Checkgym.Name = "Checkgym"
        Me.Checkgym.Size = New System.Drawing.Size(70, 18)
        Me.Checkgym.TabIndex = 0
        Me.Checkgym.Text = "بدنسازی"
        Me.Checkgym.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.member)
        Me.GroupBox3.Controls.Add(Me.Radiooldmember)
        Me.GroupBox3.Controls.Add(Me.Radionewmember)
        Me.GroupBox3.Location = New System.Drawing.Point(128, 289)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 41)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        '
        'member
        '
        Me.member.AutoSize = True
        Me.member.Location = New System.Drawing.Point(156, 17)
        Me.member.Name = "member"
        Me.member.Size = New System.Drawing.Size(0, 14)
        Me.member.TabIndex = 2
        Me.member.Visible = False
        '
        'Radiooldmember
        '
        Me.Radiooldmember.AutoSize = True
        Me.Radiooldmember.Location = New System.Drawing.Point(222, 14)
        Me.Radiooldmember.Name = "Radiooldmember"
        Me.Radiooldmember.Size = New System.Drawing.Size(84, 18)
        Me.Radiooldmember.TabIndex = 1
        Me.Radiooldmember.TabStop = True
        Me.Radiooldmember.Text = "عضو قدیمی"
        Me.Radiooldmember.UseVisualStyleBackColor = True
        '
        'Radionewmember
        '
        Me.Radionewmember.AutoSize = True
        Me.Radionewmember.Location = New System.Drawing.Point(43, 13)
        Me.Radionewmember.Name = "Radionewmember"
        Me.Radionewmember.Size = New System.Drawing.Size(75, 18)
        Me.Radionewmember.TabIndex = 0
        Me.Radionewmember.TabStop = True
        Me.Radionewmember.Text = "عضو جدید"
        Me.Radionewmember.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Radiopm)
        Me.GroupBox2.Controls.Add(Me.Radionoon)
        Me.GroupBox2.Controls.Add(Me.Radioam)
        Me.GroupBox2.Location = New System.Drawing.Point(337, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 39)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        '
        'Radiopm
        '
        Me.Radiopm.AutoSize = True
        Me.Radiopm.Location = New System.Drawing.Point(118, 12)
        Me.Radiopm.Name = "Radiopm"
        Me.Radiopm.Size = New System.Drawing.Size(76, 18)
        Me.Radiopm.TabIndex = 2
        Me.Radiopm.TabStop = True
        Me.Radiopm.Text = "بعد از ظهر"
        Me.Radiopm.UseVisualStyleBackColor = True
        '
        'Radionoon
        '
        Me.Radionoon.AutoSize = True
        Me.Radionoon.Location = New System.Drawing.Point(60, 12)
        Me.Radionoon.Name = "Radionoon"
        Me.Radionoon.Size = New System.Drawing.Size(45, 18)
        Me.Radionoon.TabIndex = 1
        Me.Radionoon.TabStop = True
        Me.Radionoon.Text = "ظهر"
        Me.Radionoon.UseVisualStyleBackColor = True
        '
        'Radioam
        '
        Me.Radioam.AutoSize = True
        Me.Radioam.Location = New System.Drawing.Point(13, 12)
        Me.Radioam.Name = "Radioam"
        Me.Radioam.Size = New System.Drawing.Size(46, 18)
        Me.Radioam.TabIndex = 0
        Me.Radioam.TabStop = True
        Me.Radioam.Text = "صبح"
        Me.Radioam.UseVisualStyleBackColor = True
        '
        'Datetimeadmin
        '
        Me.Datetimeadmin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Datetimeadmin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datetimeadmin.Location = New System.Drawing.Point(128, 254)
        Me.Datetimeadmin.Name = "Datetimeadmin"
        Me.Datetimeadmin.Size = New System.Drawing.Size(137, 23)
        Me.Datetimeadmin.TabIndex = 17
        '
        'Txtpno2
        '
        Me.Txtpno2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtpno2.Location = New System.Drawing.Point(378, 201)
        Me.Txtpno2.Name = "Txtpno2"
        Me.Txtpno2.Size = New System.Drawing.Size(134, 23)
        Me.Txtpno2.TabIndex = 16
        '
        'Txtpno
        '
        Me.Txtpno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtpno.Location = New System.Drawing.Point(128, 201)
        Me.Txtpno.Name = "Txtpno"
        Me.Txtpno.Size = New System.Drawing.Size(137, 23)
        Me.Txtpno.TabIndex = 15
        '
        'Txtaddress
        '
        Me.Txtaddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtaddress.Location = New System.Drawing.Point(128, 123)
        Me.Txtaddress.Multiline = True
        Me.Txtaddress.Name = "Txtaddress"
        Me.Txtaddress.Size = New System.Drawing.Size(239, 58)
        Me.Txtaddress.TabIndex = 14
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Radiofemale)
        Me.GroupBox5.Controls.Add(Me.Radiomale)
        Me.GroupBox5.Location = New System.Drawing.Point(128, 65)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(144, 38)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        '
        'Radiofemale
        '
        Me.Radiofemale.AutoSize = True
        Me.Radiofemale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiofemale.Location = New System.Drawing.Point(70, 12)
        Me.Radiofemale.Name = "Radiofemale"
        Me.Radiofemale.Size = New System.Drawing.Size(37, 18)
        Me.Radiofemale.TabIndex = 1
        Me.Radiofemale.TabStop = True
        Me.Radiofemale.Text = "زن"
        Me.Radiofemale.UseVisualStyleBackColor = True
        '
        'Radiomale
        '
        Me.Radiomale.AutoSize = True
        Me.Radiomale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiomale.Location = New System.Drawing.Point(6, 12)
        Me.Radiomale.Name = "Radiomale"
        Me.Radiomale.Size = New System.Drawing.Size(42, 18)
        Me.Radiomale.TabIndex = 0
        Me.Radiomale.TabStop = True
        Me.Radiomale.Text = "مرد"
        Me.Radiomale.UseVisualStyleBackColor = True
        '
        'Txtname
        '
        Me.Txtname.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtname.Location = New System.Drawing.Point(128, 35)
        Me.Txtname.Name = "Txtname"
        Me.Txtname.Size = New System.Drawing.Size(239, 23)
        Me.Txtname.TabIndex = 12
        '
        'Lblbatch
        '
        Me.Lblbatch.AutoSize = True
        Me.Lblbatch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblbatch.Location = New System.Drawing.Point(282, 258)
        Me.Lblbatch.Name = "Lblbatch"
        Me.Lblbatch.Size = New System.Drawing.Size(30, 16)
        Me.Lblbatch.TabIndex = 11
        Me.Lblbatch.Text = "گروه"
        '
        'Lblworkout
        '
        Me.Lblworkout.AutoSize = True
        Me.Lblworkout.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblworkout.Location = New System.Drawing.Point(14, 357)
        Me.Lblworkout.Name = "Lblworkout"
        Me.Lblworkout.Size = New System.Drawing.Size(61, 16)
        Me.Lblworkout.TabIndex = 9
        Me.Lblworkout.Text = "نوع تمرین"
        '
        'Lblmember
        '
        Me.Lblmember.AutoSize = True
        Me.Lblmember.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmember.Location = New System.Drawing.Point(14, 305)
        Me.Lblmember.Name = "Lblmember"
        Me.Lblmember.Size = New System.Drawing.Size(32, 16)
        Me.Lblmember.TabIndex = 7
        Me.Lblmember.Text = "عضو"
        '
        'Lblgender
        '
        Me.Lblgender.AutoSize = True
        Me.Lblgender.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblgender.Location = New System.Drawing.Point(14, 78)
        Me.Lblgender.Name = "Lblgender"
        Me.Lblgender.Size = New System.Drawing.Size(53, 16)
        Me.Lblgender.TabIndex = 5
        Me.Lblgender.Text = "جنسیت"
        '
        'Lbladmindate
        '
        Me.Lbladmindate.AutoSize = True
        Me.Lbladmindate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbladmindate.Location = New System.Drawing.Point(14, 258)
        Me.Lbladmindate.Name = "Lbladmindate"
        Me.Lbladmindate.Size = New System.Drawing.Size(74, 16)
        Me.Lbladmindate.TabIndex = 4
        Me.Lbladmindate.Text = "تاریخ پذیرش"
        '
        'Lblpno2
        '
        Me.Lblpno2.AutoSize = True
        Me.Lblpno2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpno2.Location = New System.Drawing.Point(282, 205)
        Me.Lblpno2.Name = "Lblpno2"
        Me.Lblpno2.Size = New System.Drawing.Size(83, 16)
        Me.Lblpno2.TabIndex = 3
        Me.Lblpno2.Text = "Alternate No."
        '
        'Lblpno
        '
        Me.Lblpno.AutoSize = True
        Me.Lblpno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpno.Location = New System.Drawing.Point(14, 204)
        Me.Lblpno.Name = "Lblpno"
        Me.Lblpno.Size = New System.Drawing.Size(84, 16)
        Me.Lblpno.TabIndex = 2
        Me.Lblpno.Text = "شماره تماس."
        '
        'Lbladdress
        '
        Me.Lbladdress.AutoSize = True
        Me.Lbladdress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbladdress.Location = New System.Drawing.Point(14, 123)
        Me.Lbladdress.Name = "Lbladdress"
        Me.Lbladdress.Size = New System.Drawing.Size(38, 16)
        Me.Lbladdress.TabIndex = 1
        Me.Lbladdress.Text = "آدرس"
        '
        'Lblname
        '
        Me.Lblname.AutoSize = True
        Me.Lblname.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblname.Location = New System.Drawing.Point(18, 38)
        Me.Lblname.Name = "Lblname"
        Me.Lblname.Size = New System.Drawing.Size(24, 16)
        Me.Lblname.TabIndex = 0
        Me.Lblname.Text = "نام"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Lbltitle)
        Me.GroupBox7.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(12, -8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(317, 54)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        '
        'Lbltitle
        '
        Me.Lbltitle.AutoSize = True
        Me.Lbltitle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltitle.ForeColor = System.Drawing.Color.Teal
        Me.Lbltitle.Location = New System.Drawing.Point(6, 15)
        Me.Lbltitle.Name = "Lbltitle"
        Me.Lbltitle.Size = New System.Drawing.Size(89, 29)
        Me.Lbltitle.TabIndex = 0
        Me.Lbltitle.Text = "پذیرش"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.photo)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.Btnbrowse)
        Me.GroupBox6.Controls.Add(Me.Picturephoto)
        Me.GroupBox6.Controls.Add(Me.Datetimenextfees)
        Me.GroupBox6.Location = New System.Drawing.Point(541, 46)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(430, 484)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        '
        'photo
        '
        Me.photo.AutoSize = True
        Me.photo.Location = New System.Drawing.Point(25, 213)
        Me.photo.Name = "photo"
        Me.photo.Size = New System.Drawing.Size(0, 13)
        Me.photo.TabIndex = 3
        Me.photo.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Txtfeesans)
        Me.GroupBox8.Controls.Add(Me.Txtreceiptno)
        Me.GroupBox8.Controls.Add(Me.LblFees)
        Me.GroupBox8.Controls.Add(Me.Lblreceiptno)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.Lblfeestitle)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 259)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(403, 211)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        '
        'Txtfeesans
        '
        Me.Txtfeesans.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtfeesans.Location = New System.Drawing.Point(267, 145)
        Me.Txtfeesans.Name = "Txtfeesans"
        Me.Txtfeesans.Size = New System.Drawing.Size(100, 24)
        Me.Txtfeesans.TabIndex = 6
        '
        'Txtreceiptno
        '
        Me.Txtreceiptno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtreceiptno.Location = New System.Drawing.Point(267, 73)
        Me.Txtreceiptno.Name = "Txtreceiptno"
        Me.Txtreceiptno.Size = New System.Drawing.Size(100, 22)
        Me.Txtreceiptno.TabIndex = 5
        '
        'LblFees
        '
        Me.LblFees.AutoSize = True
        Me.LblFees.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFees.Location = New System.Drawing.Point(199, 148)
        Me.LblFees.Name = "LblFees"
        Me.LblFees.Size = New System.Drawing.Size(60, 18)
        Me.LblFees.TabIndex = 3
        Me.LblFees.Text = "شهریه :"
        '
        'Lblreceiptno
        '
        Me.Lblreceiptno.AutoSize = True
        Me.Lblreceiptno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblreceiptno.Location = New System.Drawing.Point(182, 76)
        Me.Lblreceiptno.Name = "Lblreceiptno"
        Me.Lblreceiptno.Size = New System.Drawing.Size(82, 16)
        Me.Lblreceiptno.TabIndex = 2
        Me.Lblreceiptno.Text = "شماره رسید."
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.feesmode)
        Me.GroupBox9.Controls.Add(Me.Radiofeesyearly)
        Me.GroupBox9.Controls.Add(Me.Radiofeeshalfyearly)
        Me.GroupBox9.Controls.Add(Me.Radiofeesquarterly)
        Me.GroupBox9.Controls.Add(Me.Radiofeesmonthly)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 43)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(156, 154)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "نوع شهریه"
        '
        'feesmode
        '
        Me.feesmode.AutoSize = True
        Me.feesmode.Location = New System.Drawing.Point(87, 78)
        Me.feesmode.Name = "feesmode"
        Me.feesmode.Size = New System.Drawing.Size(0, 13)
        Me.feesmode.TabIndex = 4
        Me.feesmode.Visible = False
        '
        'Radiofeesyearly
        '
        Me.Radiofeesyearly.AutoSize = True
        Me.Radiofeesyearly.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiofeesyearly.Location = New System.Drawing.Point(19, 127)
        Me.Radiofeesyearly.Name = "Radiofeesyearly"
        Me.Radiofeesyearly.Size = New System.Drawing.Size(58, 18)
        Me.Radiofeesyearly.TabIndex = 3
        Me.Radiofeesyearly.TabStop = True
        Me.Radiofeesyearly.Text = "سالانه"
        Me.Radiofeesyearly.UseVisualStyleBackColor = True
        '
        'Radiofeeshalfyearly
        '
        Me.Radiofeeshalfyearly.AutoSize = True
        Me.Radiofeeshalfyearly.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiofeeshalfyearly.Location = New System.Drawing.Point(19, 92)
        Me.Radiofeeshalfyearly.Name = "Radiofeeshalfyearly"
        Me.Radiofeeshalfyearly.Size = New System.Drawing.Size(68, 18)
        Me.Radiofeeshalfyearly.TabIndex = 2
        Me.Radiofeeshalfyearly.TabStop = True
        Me.Radiofeeshalfyearly.Text = "نیم سال"
        Me.Radiofeeshalfyearly.UseVisualStyleBackColor = True
        '
        'Radiofeesquarterly
        '
        Me.Radiofeesquarterly.AutoSize = True
        Me.Radiofeesquarterly.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiofeesquarterly.Location = New System.Drawing.Point(19, 56)
        Me.Radiofeesquarterly.Name = "Radiofeesquarterly"
        Me.Radiofeesquarterly.Size = New System.Drawing.Size(55, 18)
        Me.Radiofeesquarterly.TabIndex = 1
        Me.Radiofeesquarterly.TabStop = True
        Me.Radiofeesquarterly.Text = "فصلی"
        Me.Radiofeesquarterly.UseVisualStyleBackColor = True
        '
        'Radiofeesmonthly
        '
        Me.Radiofeesmonthly.AutoSize = True
        Me.Radiofeesmonthly.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Radiofeesmonthly.Location = New System.Drawing.Point(19, 22)
        Me.Radiofeesmonthly.Name = "Radiofeesmonthly"
        Me.Radiofeesmonthly.Size = New System.Drawing.Size(57, 18)
        Me.Radiofeesmonthly.TabIndex = 0
        Me.Radiofeesmonthly.TabStop = True
        Me.Radiofeesmonthly.Text = "ماهانه"
        Me.Radiofeesmonthly.UseVisualStyleBackColor = True
        '
        'Lblfeestitle
        '
        Me.Lblfeestitle.AutoSize = True
        Me.Lblfeestitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblfeestitle.Location = New System.Drawing.Point(170, 24)
        Me.Lblfeestitle.Name = "Lblfeestitle"
        Me.Lblfeestitle.Size = New System.Drawing.Size(86, 16)
        Me.Lblfeestitle.TabIndex = 0
        Me.Lblfeestitle.Text = "جزئیات شهریه"
        '
        'Btnbrowse
        '
        Me.Btnbrowse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnbrowse.Location = New System.Drawing.Point(146, 216)
        Me.Btnbrowse.Name = "Btnbrowse"
        Me.Btnbrowse.Size = New System.Drawing.Size(136, 37)
        Me.Btnbrowse.TabIndex = 1
        Me.Btnbrowse.Text = "انتخاب عکس"
        Me.Btnbrowse.UseVisualStyleBackColor = True
        '
        'Picturephoto
        '
        Me.Picturephoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picturephoto.Location = New System.Drawing.Point(127, 21)
        Me.Picturephoto.Name = "Picturephoto"
        Me.Picturephoto.Size = New System.Drawing.Size(170, 189)
        Me.Picturephoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picturephoto.TabIndex = 0
        Me.Picturephoto.TabStop = False
        '
        'Datetimenextfees
        '
        Me.Datetimenextfees.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Datetimenextfees.Location = New System.Drawing.Point(133, 150)
        Me.Datetimenextfees.Name = "Datetimenextfees"
        Me.Datetimenextfees.Size = New System.Drawing.Size(78, 21)
        Me.Datetimenextfees.TabIndex = 7
        Me.Datetimenextfees.Value = New Date(2012, 6, 3, 0, 0, 0, 0)
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Btnexit)
        Me.GroupBox10.Controls.Add(Me.Btnedit)
        Me.GroupBox10.Controls.Add(Me.Btnnew)
        Me.GroupBox10.Location = New System.Drawing.Point(229, 535)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(523, 59)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        '
        'Btnexit
        '
        Me.Btnexit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnexit.Location = New System.Drawing.Point(368, 16)
        Me.Btnexit.Name = "Btnexit"
        Me.Btnexit.Size = New System.Drawing.Size(105, 36)
        Me.Btnexit.TabIndex = 2
        Me.Btnexit.Text = "خروج"
        Me.Btnexit.UseVisualStyleBackColor = True
        '
        'Btnedit
        '
        Me.Btnedit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnedit.Location = New System.Drawing.Point(212, 16)
        Me.Btnedit.Name = "Btnedit"
        Me.Btnedit.Size = New System.Drawing.Size(102, 35)
        Me.Btnedit.TabIndex = 1
        Me.Btnedit.Text = "ویرایش"
        Me.Btnedit.UseVisualStyleBackColor = True
        '
        'Btnnew
        '
        Me.Btnnew.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnnew.Location = New System.Drawing.Point(46, 16)
        Me.Btnnew.Name = "Btnnew"
        Me.Btnnew.Size = New System.Drawing.Size(104, 35)
        Me.Btnnew.TabIndex = 0
        Me.Btnnew.Text = "جدید"
        Me.Btnnew.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Lblformno
        '
        Me.Lblformno.AutoSize = True
        Me.Lblformno.Location = New System.Drawing.Point(932, 24)
        Me.Lblformno.Name = "Lblformno"
        Me.Lblformno.Size = New System.Drawing.Size(0, 13)
        Me.Lblformno.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(879, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "شماره فرم."
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Button1)
        Me.GroupBox12.Controls.Add(Me.Label7)
        Me.GroupBox12.Controls.Add(Me.ComboBox1)
        Me.GroupBox12.Location = New System.Drawing.Point(427, -2)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(430, 48)
        Me.GroupBox12.TabIndex = 7
        Me.GroupBox12.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(343, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 25)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "ذخیره"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "انتخاب عضو"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(126, 15)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(199, 24)
        Me.ComboBox1.TabIndex = 0
        '
        'Admission
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(980, 598)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lblformno)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Admission"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "پذیرش"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.Picturephoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbladmindate As System.Windows.Forms.Label
    Friend WithEvents Lblpno2 As System.Windows.Forms.Label
    Friend WithEvents Lblpno As System.Windows.Forms.Label
    Friend WithEvents Lbladdress As System.Windows.Forms.Label
    Friend WithEvents Lblname As System.Windows.Forms.Label
    Friend WithEvents Lblgender As System.Windows.Forms.Label
    Friend WithEvents Lblworkout As System.Windows.Forms.Label
    Friend WithEvents Lblmember As System.Windows.Forms.Label
    Friend WithEvents Lblbatch As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Radiomale As System.Windows.Forms.RadioButton
    Friend WithEvents Txtname As System.Windows.Forms.TextBox
    Friend WithEvents Radiofemale As System.Windows.Forms.RadioButton
    Friend WithEvents Txtaddress As System.Windows.Forms.TextBox
    Friend WithEvents Txtpno2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtpno As System.Windows.Forms.TextBox
    Friend WithEvents Datetimeadmin As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbltitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Radiopm As System.Windows.Forms.RadioButton
    Friend WithEvents Radionoon As System.Windows.Forms.RadioButton
    Friend WithEvents Radioam As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Lblworkoutlist As System.Windows.Forms.Label
    Friend WithEvents Checkaero As System.Windows.Forms.CheckBox
    Friend WithEvents Checkyoga As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPT As System.Windows.Forms.CheckBox
    Friend WithEvents Checkcardio As System.Windows.Forms.CheckBox
    Friend WithEvents Checkgym As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Radiooldmember As System.Windows.Forms.RadioButton
    Friend WithEvents Radionewmember As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Radiofeesyearly As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofeeshalfyearly As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofeesquarterly As System.Windows.Forms.RadioButton
    Friend WithEvents Radiofeesmonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Lblfeestitle As System.Windows.Forms.Label
    Friend WithEvents Btnbrowse As System.Windows.Forms.Button
    Friend WithEvents Picturephoto As System.Windows.Forms.PictureBox
    Friend WithEvents Txtreceiptno As System.Windows.Forms.TextBox
    Friend WithEvents LblFees As System.Windows.Forms.Label
    Friend WithEvents Lblreceiptno As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Btnexit As System.Windows.Forms.Button
    Friend WithEvents Btnedit As System.Windows.Forms.Button
    Friend WithEvents Btnnew As System.Windows.Forms.Button
    Friend WithEvents photo As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gender As System.Windows.Forms.Label
    Friend WithEvents batch As System.Windows.Forms.Label
    Friend WithEvents member As System.Windows.Forms.Label
    Friend WithEvents feesmode As System.Windows.Forms.Label
    Friend WithEvents Lblformno As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Datetimenextfees As System.Windows.Forms.DateTimePicker
    Friend WithEvents Datetimebirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents Txtfeesans As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Txtweight As System.Windows.Forms.TextBox
    Friend WithEvents Txtheight As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
