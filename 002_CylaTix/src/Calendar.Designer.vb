Partial Class Calendar

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMonthYear As System.Windows.Forms.Label
    Friend WithEvents lblMonthPrev As System.Windows.Forms.Label
    Friend WithEvents lblMonthNext As System.Windows.Forms.Label
    Friend WithEvents lblDow As System.Windows.Forms.Label
    Friend WithEvents lblDow1 As System.Windows.Forms.Label
    Friend WithEvents lblDow2 As System.Windows.Forms.Label
    Friend WithEvents lblDow3 As System.Windows.Forms.Label
    Friend WithEvents lblDow4 As System.Windows.Forms.Label
    Friend WithEvents lblDow5 As System.Windows.Forms.Label
    Friend WithEvents lblDow6 As System.Windows.Forms.Label
    Friend WithEvents lblDay0 As System.Windows.Forms.Label
    Friend WithEvents lblDay1 As System.Windows.Forms.Label
    Friend WithEvents lblDay2 As System.Windows.Forms.Label
    Friend WithEvents lblDay3 As System.Windows.Forms.Label
    Friend WithEvents lblDay4 As System.Windows.Forms.Label
    Friend WithEvents lblDay5 As System.Windows.Forms.Label
    Friend WithEvents lblDay6 As System.Windows.Forms.Label
    Friend WithEvents lblDay7 As System.Windows.Forms.Label
    Friend WithEvents lblDay8 As System.Windows.Forms.Label
    Friend WithEvents lblDay9 As System.Windows.Forms.Label
    Friend WithEvents lblDay10 As System.Windows.Forms.Label
    Friend WithEvents lblDay11 As System.Windows.Forms.Label
    Friend WithEvents lblDay12 As System.Windows.Forms.Label
    Friend WithEvents lblDay13 As System.Windows.Forms.Label
    Friend WithEvents lblDay14 As System.Windows.Forms.Label
    Friend WithEvents lblDay15 As System.Windows.Forms.Label
    Friend WithEvents lblDay16 As System.Windows.Forms.Label
    Friend WithEvents lblDay17 As System.Windows.Forms.Label
    Friend WithEvents lblDay18 As System.Windows.Forms.Label
    Friend WithEvents lblDay19 As System.Windows.Forms.Label
    Friend WithEvents lblDay20 As System.Windows.Forms.Label
    Friend WithEvents lblDay21 As System.Windows.Forms.Label
    Friend WithEvents lblDay22 As System.Windows.Forms.Label
    Friend WithEvents lblDay23 As System.Windows.Forms.Label
    Friend WithEvents lblDay24 As System.Windows.Forms.Label
    Friend WithEvents lblDay25 As System.Windows.Forms.Label
    Friend WithEvents lblDay26 As System.Windows.Forms.Label
    Friend WithEvents lblDay27 As System.Windows.Forms.Label
    Friend WithEvents lblDay28 As System.Windows.Forms.Label
    Friend WithEvents lblDay35 As System.Windows.Forms.Label
    Friend WithEvents lblDay29 As System.Windows.Forms.Label
    Friend WithEvents lblDay30 As System.Windows.Forms.Label
    Friend WithEvents lblDay31 As System.Windows.Forms.Label
    Friend WithEvents lblDay32 As System.Windows.Forms.Label
    Friend WithEvents lblDay33 As System.Windows.Forms.Label
    Friend WithEvents lblDay34 As System.Windows.Forms.Label
    Friend WithEvents lblDay36 As System.Windows.Forms.Label
    Friend WithEvents lblDay37 As System.Windows.Forms.Label
    Friend WithEvents lblDay38 As System.Windows.Forms.Label
    Friend WithEvents lblDay39 As System.Windows.Forms.Label
    Friend WithEvents lblDay40 As System.Windows.Forms.Label
    Friend WithEvents lblDay41 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblMonthYear = New System.Windows.Forms.Label
        Me.lblMonthPrev = New System.Windows.Forms.Label
        Me.lblMonthNext = New System.Windows.Forms.Label
        Me.lblDow = New System.Windows.Forms.Label
        Me.lblDow1 = New System.Windows.Forms.Label
        Me.lblDow2 = New System.Windows.Forms.Label
        Me.lblDow3 = New System.Windows.Forms.Label
        Me.lblDow4 = New System.Windows.Forms.Label
        Me.lblDow5 = New System.Windows.Forms.Label
        Me.lblDow6 = New System.Windows.Forms.Label
        Me.lblDay0 = New System.Windows.Forms.Label
        Me.lblDay1 = New System.Windows.Forms.Label
        Me.lblDay2 = New System.Windows.Forms.Label
        Me.lblDay3 = New System.Windows.Forms.Label
        Me.lblDay4 = New System.Windows.Forms.Label
        Me.lblDay5 = New System.Windows.Forms.Label
        Me.lblDay6 = New System.Windows.Forms.Label
        Me.lblDay7 = New System.Windows.Forms.Label
        Me.lblDay8 = New System.Windows.Forms.Label
        Me.lblDay9 = New System.Windows.Forms.Label
        Me.lblDay10 = New System.Windows.Forms.Label
        Me.lblDay11 = New System.Windows.Forms.Label
        Me.lblDay12 = New System.Windows.Forms.Label
        Me.lblDay13 = New System.Windows.Forms.Label
        Me.lblDay14 = New System.Windows.Forms.Label
        Me.lblDay15 = New System.Windows.Forms.Label
        Me.lblDay16 = New System.Windows.Forms.Label
        Me.lblDay17 = New System.Windows.Forms.Label
        Me.lblDay18 = New System.Windows.Forms.Label
        Me.lblDay19 = New System.Windows.Forms.Label
        Me.lblDay20 = New System.Windows.Forms.Label
        Me.lblDay21 = New System.Windows.Forms.Label
        Me.lblDay22 = New System.Windows.Forms.Label
        Me.lblDay23 = New System.Windows.Forms.Label
        Me.lblDay24 = New System.Windows.Forms.Label
        Me.lblDay25 = New System.Windows.Forms.Label
        Me.lblDay26 = New System.Windows.Forms.Label
        Me.lblDay27 = New System.Windows.Forms.Label
        Me.lblDay28 = New System.Windows.Forms.Label
        Me.lblDay35 = New System.Windows.Forms.Label
        Me.lblDay29 = New System.Windows.Forms.Label
        Me.lblDay30 = New System.Windows.Forms.Label
        Me.lblDay31 = New System.Windows.Forms.Label
        Me.lblDay32 = New System.Windows.Forms.Label
        Me.lblDay33 = New System.Windows.Forms.Label
        Me.lblDay34 = New System.Windows.Forms.Label
        Me.lblDay36 = New System.Windows.Forms.Label
        Me.lblDay37 = New System.Windows.Forms.Label
        Me.lblDay38 = New System.Windows.Forms.Label
        Me.lblDay39 = New System.Windows.Forms.Label
        Me.lblDay40 = New System.Windows.Forms.Label
        Me.lblDay41 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblMonthYear
        '
        Me.lblMonthYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMonthYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthYear.Location = New System.Drawing.Point(3, 2)
        Me.lblMonthYear.Name = "lblMonthYear"
        Me.lblMonthYear.Size = New System.Drawing.Size(501, 23)
        Me.lblMonthYear.TabIndex = 0
        Me.lblMonthYear.Text = "Month 0000"
        Me.lblMonthYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonthPrev
        '
        Me.lblMonthPrev.Font = New System.Drawing.Font("Marlett", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblMonthPrev.Location = New System.Drawing.Point(8, 6)
        Me.lblMonthPrev.Name = "lblMonthPrev"
        Me.lblMonthPrev.Size = New System.Drawing.Size(8, 16)
        Me.lblMonthPrev.TabIndex = 1
        Me.lblMonthPrev.Text = "3"
        Me.lblMonthPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonthNext
        '
        Me.lblMonthNext.Font = New System.Drawing.Font("Marlett", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblMonthNext.Location = New System.Drawing.Point(488, 6)
        Me.lblMonthNext.Name = "lblMonthNext"
        Me.lblMonthNext.Size = New System.Drawing.Size(8, 16)
        Me.lblMonthNext.TabIndex = 2
        Me.lblMonthNext.Text = "8"
        Me.lblMonthNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDow
        '
        Me.lblDow.AutoSize = True
        Me.lblDow.Location = New System.Drawing.Point(24, 32)
        Me.lblDow.Name = "lblDow"
        Me.lblDow.Size = New System.Drawing.Size(20, 16)
        Me.lblDow.TabIndex = 3
        Me.lblDow.Text = "SU"
        '
        'lblDow1
        '
        Me.lblDow1.AutoSize = True
        Me.lblDow1.Location = New System.Drawing.Point(96, 32)
        Me.lblDow1.Name = "lblDow1"
        Me.lblDow1.Size = New System.Drawing.Size(22, 16)
        Me.lblDow1.TabIndex = 4
        Me.lblDow1.Text = "MO"
        '
        'lblDow2
        '
        Me.lblDow2.AutoSize = True
        Me.lblDow2.Location = New System.Drawing.Point(168, 32)
        Me.lblDow2.Name = "lblDow2"
        Me.lblDow2.Size = New System.Drawing.Size(19, 16)
        Me.lblDow2.TabIndex = 5
        Me.lblDow2.Text = "TU"
        '
        'lblDow3
        '
        Me.lblDow3.AutoSize = True
        Me.lblDow3.Location = New System.Drawing.Point(240, 32)
        Me.lblDow3.Name = "lblDow3"
        Me.lblDow3.Size = New System.Drawing.Size(22, 16)
        Me.lblDow3.TabIndex = 6
        Me.lblDow3.Text = "WE"
        '
        'lblDow4
        '
        Me.lblDow4.AutoSize = True
        Me.lblDow4.Location = New System.Drawing.Point(312, 32)
        Me.lblDow4.Name = "lblDow4"
        Me.lblDow4.Size = New System.Drawing.Size(19, 16)
        Me.lblDow4.TabIndex = 7
        Me.lblDow4.Text = "TH"
        '
        'lblDow5
        '
        Me.lblDow5.AutoSize = True
        Me.lblDow5.Location = New System.Drawing.Point(384, 32)
        Me.lblDow5.Name = "lblDow5"
        Me.lblDow5.Size = New System.Drawing.Size(19, 16)
        Me.lblDow5.TabIndex = 8
        Me.lblDow5.Text = "FR"
        '
        'lblDow6
        '
        Me.lblDow6.AutoSize = True
        Me.lblDow6.Location = New System.Drawing.Point(456, 32)
        Me.lblDow6.Name = "lblDow6"
        Me.lblDow6.Size = New System.Drawing.Size(19, 16)
        Me.lblDow6.TabIndex = 9
        Me.lblDow6.Text = "SA"
        '
        'lblDay0
        '
        Me.lblDay0.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay0.Location = New System.Drawing.Point(0, 56)
        Me.lblDay0.Name = "lblDay0"
        Me.lblDay0.Size = New System.Drawing.Size(72, 64)
        Me.lblDay0.TabIndex = 10
        Me.lblDay0.Text = "00"
        '
        'lblDay1
        '
        Me.lblDay1.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay1.Location = New System.Drawing.Point(72, 56)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(72, 64)
        Me.lblDay1.TabIndex = 11
        Me.lblDay1.Text = "00"
        '
        'lblDay2
        '
        Me.lblDay2.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay2.Location = New System.Drawing.Point(144, 56)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(72, 64)
        Me.lblDay2.TabIndex = 12
        Me.lblDay2.Text = "00"
        '
        'lblDay3
        '
        Me.lblDay3.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay3.Location = New System.Drawing.Point(216, 56)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(72, 64)
        Me.lblDay3.TabIndex = 13
        Me.lblDay3.Text = "00"
        '
        'lblDay4
        '
        Me.lblDay4.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay4.Location = New System.Drawing.Point(288, 56)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(72, 64)
        Me.lblDay4.TabIndex = 14
        Me.lblDay4.Text = "00"
        '
        'lblDay5
        '
        Me.lblDay5.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay5.Location = New System.Drawing.Point(360, 56)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(72, 64)
        Me.lblDay5.TabIndex = 15
        Me.lblDay5.Text = "00"
        '
        'lblDay6
        '
        Me.lblDay6.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay6.Location = New System.Drawing.Point(432, 56)
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Size = New System.Drawing.Size(72, 64)
        Me.lblDay6.TabIndex = 16
        Me.lblDay6.Text = "00"
        '
        'lblDay7
        '
        Me.lblDay7.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay7.Location = New System.Drawing.Point(0, 120)
        Me.lblDay7.Name = "lblDay7"
        Me.lblDay7.Size = New System.Drawing.Size(72, 64)
        Me.lblDay7.TabIndex = 17
        Me.lblDay7.Text = "00"
        '
        'lblDay8
        '
        Me.lblDay8.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay8.Location = New System.Drawing.Point(72, 120)
        Me.lblDay8.Name = "lblDay8"
        Me.lblDay8.Size = New System.Drawing.Size(72, 64)
        Me.lblDay8.TabIndex = 18
        Me.lblDay8.Text = "00"
        '
        'lblDay9
        '
        Me.lblDay9.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay9.Location = New System.Drawing.Point(144, 120)
        Me.lblDay9.Name = "lblDay9"
        Me.lblDay9.Size = New System.Drawing.Size(72, 64)
        Me.lblDay9.TabIndex = 19
        Me.lblDay9.Text = "00"
        '
        'lblDay10
        '
        Me.lblDay10.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay10.Location = New System.Drawing.Point(216, 120)
        Me.lblDay10.Name = "lblDay10"
        Me.lblDay10.Size = New System.Drawing.Size(72, 64)
        Me.lblDay10.TabIndex = 20
        Me.lblDay10.Text = "00"
        '
        'lblDay11
        '
        Me.lblDay11.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay11.Location = New System.Drawing.Point(288, 120)
        Me.lblDay11.Name = "lblDay11"
        Me.lblDay11.Size = New System.Drawing.Size(72, 64)
        Me.lblDay11.TabIndex = 21
        Me.lblDay11.Text = "00"
        '
        'lblDay12
        '
        Me.lblDay12.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay12.Location = New System.Drawing.Point(360, 120)
        Me.lblDay12.Name = "lblDay12"
        Me.lblDay12.Size = New System.Drawing.Size(72, 64)
        Me.lblDay12.TabIndex = 22
        Me.lblDay12.Text = "00"
        '
        'lblDay13
        '
        Me.lblDay13.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay13.Location = New System.Drawing.Point(432, 120)
        Me.lblDay13.Name = "lblDay13"
        Me.lblDay13.Size = New System.Drawing.Size(72, 64)
        Me.lblDay13.TabIndex = 23
        Me.lblDay13.Text = "00"
        '
        'lblDay14
        '
        Me.lblDay14.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay14.Location = New System.Drawing.Point(0, 184)
        Me.lblDay14.Name = "lblDay14"
        Me.lblDay14.Size = New System.Drawing.Size(72, 64)
        Me.lblDay14.TabIndex = 24
        Me.lblDay14.Text = "00"
        '
        'lblDay15
        '
        Me.lblDay15.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay15.Location = New System.Drawing.Point(72, 184)
        Me.lblDay15.Name = "lblDay15"
        Me.lblDay15.Size = New System.Drawing.Size(72, 64)
        Me.lblDay15.TabIndex = 25
        Me.lblDay15.Text = "00"
        '
        'lblDay16
        '
        Me.lblDay16.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay16.Location = New System.Drawing.Point(144, 184)
        Me.lblDay16.Name = "lblDay16"
        Me.lblDay16.Size = New System.Drawing.Size(72, 64)
        Me.lblDay16.TabIndex = 26
        Me.lblDay16.Text = "00"
        '
        'lblDay17
        '
        Me.lblDay17.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay17.Location = New System.Drawing.Point(216, 184)
        Me.lblDay17.Name = "lblDay17"
        Me.lblDay17.Size = New System.Drawing.Size(72, 64)
        Me.lblDay17.TabIndex = 27
        Me.lblDay17.Text = "00"
        '
        'lblDay18
        '
        Me.lblDay18.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay18.Location = New System.Drawing.Point(288, 184)
        Me.lblDay18.Name = "lblDay18"
        Me.lblDay18.Size = New System.Drawing.Size(72, 64)
        Me.lblDay18.TabIndex = 28
        Me.lblDay18.Text = "00"
        '
        'lblDay19
        '
        Me.lblDay19.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay19.Location = New System.Drawing.Point(360, 184)
        Me.lblDay19.Name = "lblDay19"
        Me.lblDay19.Size = New System.Drawing.Size(72, 64)
        Me.lblDay19.TabIndex = 29
        Me.lblDay19.Text = "00"
        '
        'lblDay20
        '
        Me.lblDay20.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay20.Location = New System.Drawing.Point(432, 184)
        Me.lblDay20.Name = "lblDay20"
        Me.lblDay20.Size = New System.Drawing.Size(72, 64)
        Me.lblDay20.TabIndex = 30
        Me.lblDay20.Text = "00"
        '
        'lblDay21
        '
        Me.lblDay21.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay21.Location = New System.Drawing.Point(0, 248)
        Me.lblDay21.Name = "lblDay21"
        Me.lblDay21.Size = New System.Drawing.Size(72, 64)
        Me.lblDay21.TabIndex = 31
        Me.lblDay21.Text = "00"
        '
        'lblDay22
        '
        Me.lblDay22.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay22.Location = New System.Drawing.Point(72, 248)
        Me.lblDay22.Name = "lblDay22"
        Me.lblDay22.Size = New System.Drawing.Size(72, 64)
        Me.lblDay22.TabIndex = 32
        Me.lblDay22.Text = "00"
        '
        'lblDay23
        '
        Me.lblDay23.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay23.Location = New System.Drawing.Point(144, 248)
        Me.lblDay23.Name = "lblDay23"
        Me.lblDay23.Size = New System.Drawing.Size(72, 64)
        Me.lblDay23.TabIndex = 33
        Me.lblDay23.Text = "00"
        '
        'lblDay24
        '
        Me.lblDay24.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay24.Location = New System.Drawing.Point(216, 248)
        Me.lblDay24.Name = "lblDay24"
        Me.lblDay24.Size = New System.Drawing.Size(72, 64)
        Me.lblDay24.TabIndex = 34
        Me.lblDay24.Text = "00"
        '
        'lblDay25
        '
        Me.lblDay25.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay25.Location = New System.Drawing.Point(288, 248)
        Me.lblDay25.Name = "lblDay25"
        Me.lblDay25.Size = New System.Drawing.Size(72, 64)
        Me.lblDay25.TabIndex = 35
        Me.lblDay25.Text = "00"
        '
        'lblDay26
        '
        Me.lblDay26.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay26.Location = New System.Drawing.Point(360, 248)
        Me.lblDay26.Name = "lblDay26"
        Me.lblDay26.Size = New System.Drawing.Size(72, 64)
        Me.lblDay26.TabIndex = 36
        Me.lblDay26.Text = "00"
        '
        'lblDay27
        '
        Me.lblDay27.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay27.Location = New System.Drawing.Point(432, 248)
        Me.lblDay27.Name = "lblDay27"
        Me.lblDay27.Size = New System.Drawing.Size(72, 64)
        Me.lblDay27.TabIndex = 37
        Me.lblDay27.Text = "00"
        '
        'lblDay28
        '
        Me.lblDay28.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay28.Location = New System.Drawing.Point(0, 312)
        Me.lblDay28.Name = "lblDay28"
        Me.lblDay28.Size = New System.Drawing.Size(72, 64)
        Me.lblDay28.TabIndex = 38
        Me.lblDay28.Text = "00"
        '
        'lblDay35
        '
        Me.lblDay35.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay35.Location = New System.Drawing.Point(0, 376)
        Me.lblDay35.Name = "lblDay35"
        Me.lblDay35.Size = New System.Drawing.Size(72, 64)
        Me.lblDay35.TabIndex = 39
        Me.lblDay35.Text = "00"
        '
        'lblDay29
        '
        Me.lblDay29.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay29.Location = New System.Drawing.Point(72, 312)
        Me.lblDay29.Name = "lblDay29"
        Me.lblDay29.Size = New System.Drawing.Size(72, 64)
        Me.lblDay29.TabIndex = 40
        Me.lblDay29.Text = "00"
        '
        'lblDay30
        '
        Me.lblDay30.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay30.Location = New System.Drawing.Point(144, 312)
        Me.lblDay30.Name = "lblDay30"
        Me.lblDay30.Size = New System.Drawing.Size(72, 64)
        Me.lblDay30.TabIndex = 41
        Me.lblDay30.Text = "00"
        '
        'lblDay31
        '
        Me.lblDay31.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay31.Location = New System.Drawing.Point(216, 312)
        Me.lblDay31.Name = "lblDay31"
        Me.lblDay31.Size = New System.Drawing.Size(72, 64)
        Me.lblDay31.TabIndex = 42
        Me.lblDay31.Text = "00"
        '
        'lblDay32
        '
        Me.lblDay32.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay32.Location = New System.Drawing.Point(288, 312)
        Me.lblDay32.Name = "lblDay32"
        Me.lblDay32.Size = New System.Drawing.Size(72, 64)
        Me.lblDay32.TabIndex = 43
        Me.lblDay32.Text = "00"
        '
        'lblDay33
        '
        Me.lblDay33.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay33.Location = New System.Drawing.Point(360, 312)
        Me.lblDay33.Name = "lblDay33"
        Me.lblDay33.Size = New System.Drawing.Size(72, 64)
        Me.lblDay33.TabIndex = 44
        Me.lblDay33.Text = "00"
        '
        'lblDay34
        '
        Me.lblDay34.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay34.Location = New System.Drawing.Point(432, 312)
        Me.lblDay34.Name = "lblDay34"
        Me.lblDay34.Size = New System.Drawing.Size(72, 64)
        Me.lblDay34.TabIndex = 45
        Me.lblDay34.Text = "00"
        '
        'lblDay36
        '
        Me.lblDay36.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay36.Location = New System.Drawing.Point(72, 376)
        Me.lblDay36.Name = "lblDay36"
        Me.lblDay36.Size = New System.Drawing.Size(72, 64)
        Me.lblDay36.TabIndex = 46
        Me.lblDay36.Text = "00"
        '
        'lblDay37
        '
        Me.lblDay37.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay37.Location = New System.Drawing.Point(144, 376)
        Me.lblDay37.Name = "lblDay37"
        Me.lblDay37.Size = New System.Drawing.Size(72, 64)
        Me.lblDay37.TabIndex = 47
        Me.lblDay37.Text = "00"
        '
        'lblDay38
        '
        Me.lblDay38.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay38.Location = New System.Drawing.Point(216, 376)
        Me.lblDay38.Name = "lblDay38"
        Me.lblDay38.Size = New System.Drawing.Size(72, 64)
        Me.lblDay38.TabIndex = 48
        Me.lblDay38.Text = "00"
        '
        'lblDay39
        '
        Me.lblDay39.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay39.Location = New System.Drawing.Point(288, 376)
        Me.lblDay39.Name = "lblDay39"
        Me.lblDay39.Size = New System.Drawing.Size(72, 64)
        Me.lblDay39.TabIndex = 49
        Me.lblDay39.Text = "00"
        '
        'lblDay40
        '
        Me.lblDay40.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay40.Location = New System.Drawing.Point(360, 376)
        Me.lblDay40.Name = "lblDay40"
        Me.lblDay40.Size = New System.Drawing.Size(72, 64)
        Me.lblDay40.TabIndex = 50
        Me.lblDay40.Text = "00"
        '
        'lblDay41
        '
        Me.lblDay41.BackColor = System.Drawing.SystemColors.Window
        Me.lblDay41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDay41.Location = New System.Drawing.Point(432, 376)
        Me.lblDay41.Name = "lblDay41"
        Me.lblDay41.Size = New System.Drawing.Size(72, 64)
        Me.lblDay41.TabIndex = 51
        Me.lblDay41.Text = "00"
        '
        'Calendar
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.Controls.Add(Me.lblDay41)
        Me.Controls.Add(Me.lblDay40)
        Me.Controls.Add(Me.lblDay39)
        Me.Controls.Add(Me.lblDay38)
        Me.Controls.Add(Me.lblDay37)
        Me.Controls.Add(Me.lblDay36)
        Me.Controls.Add(Me.lblDay34)
        Me.Controls.Add(Me.lblDay33)
        Me.Controls.Add(Me.lblDay32)
        Me.Controls.Add(Me.lblDay31)
        Me.Controls.Add(Me.lblDay30)
        Me.Controls.Add(Me.lblDay29)
        Me.Controls.Add(Me.lblDay35)
        Me.Controls.Add(Me.lblDay28)
        Me.Controls.Add(Me.lblDay27)
        Me.Controls.Add(Me.lblDay26)
        Me.Controls.Add(Me.lblDay25)
        Me.Controls.Add(Me.lblDay24)
        Me.Controls.Add(Me.lblDay23)
        Me.Controls.Add(Me.lblDay22)
        Me.Controls.Add(Me.lblDay21)
        Me.Controls.Add(Me.lblDay20)
        Me.Controls.Add(Me.lblDay19)
        Me.Controls.Add(Me.lblDay18)
        Me.Controls.Add(Me.lblDay17)
        Me.Controls.Add(Me.lblDay16)
        Me.Controls.Add(Me.lblDay15)
        Me.Controls.Add(Me.lblDay14)
        Me.Controls.Add(Me.lblDay13)
        Me.Controls.Add(Me.lblDay12)
        Me.Controls.Add(Me.lblDay11)
        Me.Controls.Add(Me.lblDay10)
        Me.Controls.Add(Me.lblDay9)
        Me.Controls.Add(Me.lblDay8)
        Me.Controls.Add(Me.lblDay7)
        Me.Controls.Add(Me.lblDay6)
        Me.Controls.Add(Me.lblDay5)
        Me.Controls.Add(Me.lblDay4)
        Me.Controls.Add(Me.lblDay3)
        Me.Controls.Add(Me.lblDay2)
        Me.Controls.Add(Me.lblDay1)
        Me.Controls.Add(Me.lblDay0)
        Me.Controls.Add(Me.lblDow6)
        Me.Controls.Add(Me.lblDow5)
        Me.Controls.Add(Me.lblDow4)
        Me.Controls.Add(Me.lblDow3)
        Me.Controls.Add(Me.lblDow2)
        Me.Controls.Add(Me.lblDow1)
        Me.Controls.Add(Me.lblDow)
        Me.Controls.Add(Me.lblMonthNext)
        Me.Controls.Add(Me.lblMonthPrev)
        Me.Controls.Add(Me.lblMonthYear)
        Me.Name = "Calendar"
        Me.Size = New System.Drawing.Size(512, 448)
        Me.ResumeLayout(False)

    End Sub

End Class
