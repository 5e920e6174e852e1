<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CyreNo
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CyreNo))
    Me.grpArrows = New System.Windows.Forms.GroupBox
    Me.btnTabTwo = New System.Windows.Forms.Button
    Me.btnDelTwo = New System.Windows.Forms.Button
    Me.btnEnterTwo = New System.Windows.Forms.Button
    Me.btnRight = New System.Windows.Forms.Button
    Me.btnUp = New System.Windows.Forms.Button
    Me.btnDown = New System.Windows.Forms.Button
    Me.btnLeft = New System.Windows.Forms.Button
    Me.grpInk = New System.Windows.Forms.GroupBox
    Me.picClipboardTop = New System.Windows.Forms.PictureBox
    Me.btnClear = New System.Windows.Forms.Button
    Me.btnInsert = New System.Windows.Forms.Button
    Me.picInk = New System.Windows.Forms.PictureBox
    Me.picBgd = New System.Windows.Forms.PictureBox
    Me.grpCellValue = New System.Windows.Forms.GroupBox
    Me.lblSelectedCellValue = New System.Windows.Forms.Label
    Me.lblCellValue = New System.Windows.Forms.Label
    Me.grpNumPad = New System.Windows.Forms.GroupBox
    Me.btnTab = New System.Windows.Forms.Button
    Me.btnDel = New System.Windows.Forms.Button
    Me.btnEnter = New System.Windows.Forms.Button
    Me.btnDecimal = New System.Windows.Forms.Button
    Me.btn0 = New System.Windows.Forms.Button
    Me.btn9 = New System.Windows.Forms.Button
    Me.btn8 = New System.Windows.Forms.Button
    Me.btn7 = New System.Windows.Forms.Button
    Me.btn6 = New System.Windows.Forms.Button
    Me.btn5 = New System.Windows.Forms.Button
    Me.btn4 = New System.Windows.Forms.Button
    Me.btn3 = New System.Windows.Forms.Button
    Me.btn2 = New System.Windows.Forms.Button
    Me.btn1 = New System.Windows.Forms.Button
    Me.tabFields = New System.Windows.Forms.TabControl
    Me.grpArrows.SuspendLayout()
    Me.grpInk.SuspendLayout()
    Me.grpCellValue.SuspendLayout()
    Me.grpNumPad.SuspendLayout()
    Me.SuspendLayout()
    '
    'grpArrows
    '
    Me.grpArrows.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grpArrows.Controls.Add(Me.btnTabTwo)
    Me.grpArrows.Controls.Add(Me.btnDelTwo)
    Me.grpArrows.Controls.Add(Me.btnEnterTwo)
    Me.grpArrows.Controls.Add(Me.btnRight)
    Me.grpArrows.Controls.Add(Me.btnUp)
    Me.grpArrows.Controls.Add(Me.btnDown)
    Me.grpArrows.Controls.Add(Me.btnLeft)
    Me.grpArrows.Location = New System.Drawing.Point(422, 56)
    Me.grpArrows.Name = "grpArrows"
    Me.grpArrows.Size = New System.Drawing.Size(130, 120)
    Me.grpArrows.TabIndex = 154
    Me.grpArrows.TabStop = False
    '
    'btnTabTwo
    '
    Me.btnTabTwo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnTabTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnTabTwo.Location = New System.Drawing.Point(44, 81)
    Me.btnTabTwo.Name = "btnTabTwo"
    Me.btnTabTwo.Size = New System.Drawing.Size(40, 32)
    Me.btnTabTwo.TabIndex = 167
    Me.btnTabTwo.Tag = "Left"
    Me.btnTabTwo.Text = "Tab"
    '
    'btnDelTwo
    '
    Me.btnDelTwo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnDelTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnDelTwo.Location = New System.Drawing.Point(84, 81)
    Me.btnDelTwo.Name = "btnDelTwo"
    Me.btnDelTwo.Size = New System.Drawing.Size(40, 32)
    Me.btnDelTwo.TabIndex = 166
    Me.btnDelTwo.Tag = "Left"
    Me.btnDelTwo.Text = "Del"
    '
    'btnEnterTwo
    '
    Me.btnEnterTwo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnEnterTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEnterTwo.Location = New System.Drawing.Point(4, 81)
    Me.btnEnterTwo.Name = "btnEnterTwo"
    Me.btnEnterTwo.Size = New System.Drawing.Size(40, 32)
    Me.btnEnterTwo.TabIndex = 165
    Me.btnEnterTwo.Tag = "Left"
    Me.btnEnterTwo.Text = "Enter"
    '
    'btnRight
    '
    Me.btnRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnRight.Font = New System.Drawing.Font("Wingdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
    Me.btnRight.Location = New System.Drawing.Point(84, 42)
    Me.btnRight.Name = "btnRight"
    Me.btnRight.Size = New System.Drawing.Size(40, 32)
    Me.btnRight.TabIndex = 164
    Me.btnRight.Tag = "Right"
    Me.btnRight.Text = "à"
    '
    'btnUp
    '
    Me.btnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnUp.Font = New System.Drawing.Font("Wingdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
    Me.btnUp.Location = New System.Drawing.Point(44, 10)
    Me.btnUp.Name = "btnUp"
    Me.btnUp.Size = New System.Drawing.Size(40, 32)
    Me.btnUp.TabIndex = 163
    Me.btnUp.Tag = "Up"
    Me.btnUp.Text = "á"
    '
    'btnDown
    '
    Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnDown.Font = New System.Drawing.Font("Wingdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
    Me.btnDown.Location = New System.Drawing.Point(44, 42)
    Me.btnDown.Name = "btnDown"
    Me.btnDown.Size = New System.Drawing.Size(40, 32)
    Me.btnDown.TabIndex = 162
    Me.btnDown.Tag = "Down"
    Me.btnDown.Text = "â"
    '
    'btnLeft
    '
    Me.btnLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnLeft.Font = New System.Drawing.Font("Wingdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
    Me.btnLeft.Location = New System.Drawing.Point(4, 42)
    Me.btnLeft.Name = "btnLeft"
    Me.btnLeft.Size = New System.Drawing.Size(40, 32)
    Me.btnLeft.TabIndex = 161
    Me.btnLeft.Tag = "Left"
    Me.btnLeft.Text = "ß"
    '
    'grpInk
    '
    Me.grpInk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grpInk.BackColor = System.Drawing.SystemColors.Control
    Me.grpInk.Controls.Add(Me.picClipboardTop)
    Me.grpInk.Controls.Add(Me.btnClear)
    Me.grpInk.Controls.Add(Me.btnInsert)
    Me.grpInk.Controls.Add(Me.picInk)
    Me.grpInk.Controls.Add(Me.picBgd)
    Me.grpInk.Location = New System.Drawing.Point(214, 1)
    Me.grpInk.Name = "grpInk"
    Me.grpInk.Size = New System.Drawing.Size(205, 176)
    Me.grpInk.TabIndex = 153
    Me.grpInk.TabStop = False
    '
    'picClipboardTop
    '
    Me.picClipboardTop.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.picClipboardTop.Image = CType(resources.GetObject("picClipboardTop.Image"), System.Drawing.Image)
    Me.picClipboardTop.Location = New System.Drawing.Point(60, 7)
    Me.picClipboardTop.Name = "picClipboardTop"
    Me.picClipboardTop.Size = New System.Drawing.Size(88, 21)
    Me.picClipboardTop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.picClipboardTop.TabIndex = 154
    Me.picClipboardTop.TabStop = False
    '
    'btnClear
    '
    Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnClear.BackColor = System.Drawing.Color.Azure
    Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnClear.Location = New System.Drawing.Point(24, 135)
    Me.btnClear.Name = "btnClear"
    Me.btnClear.Size = New System.Drawing.Size(80, 24)
    Me.btnClear.TabIndex = 153
    Me.btnClear.Text = "Clear"
    '
    'btnInsert
    '
    Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnInsert.BackColor = System.Drawing.Color.Azure
    Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnInsert.Location = New System.Drawing.Point(104, 135)
    Me.btnInsert.Name = "btnInsert"
    Me.btnInsert.Size = New System.Drawing.Size(80, 24)
    Me.btnInsert.TabIndex = 152
    Me.btnInsert.Text = "Insert"
    '
    'picInk
    '
    Me.picInk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.picInk.BackColor = System.Drawing.Color.Azure
    Me.picInk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.picInk.Location = New System.Drawing.Point(24, 32)
    Me.picInk.Name = "picInk"
    Me.picInk.Size = New System.Drawing.Size(160, 96)
    Me.picInk.TabIndex = 151
    Me.picInk.TabStop = False
    '
    'picBgd
    '
    Me.picBgd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.picBgd.Image = CType(resources.GetObject("picBgd.Image"), System.Drawing.Image)
    Me.picBgd.Location = New System.Drawing.Point(8, 8)
    Me.picBgd.Name = "picBgd"
    Me.picBgd.Size = New System.Drawing.Size(192, 160)
    Me.picBgd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.picBgd.TabIndex = 150
    Me.picBgd.TabStop = False
    '
    'grpCellValue
    '
    Me.grpCellValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grpCellValue.Controls.Add(Me.lblSelectedCellValue)
    Me.grpCellValue.Controls.Add(Me.lblCellValue)
    Me.grpCellValue.Location = New System.Drawing.Point(422, 1)
    Me.grpCellValue.Name = "grpCellValue"
    Me.grpCellValue.Size = New System.Drawing.Size(128, 55)
    Me.grpCellValue.TabIndex = 155
    Me.grpCellValue.TabStop = False
    '
    'lblSelectedCellValue
    '
    Me.lblSelectedCellValue.BackColor = System.Drawing.SystemColors.Control
    Me.lblSelectedCellValue.ForeColor = System.Drawing.SystemColors.WindowText
    Me.lblSelectedCellValue.Location = New System.Drawing.Point(10, 30)
    Me.lblSelectedCellValue.Name = "lblSelectedCellValue"
    Me.lblSelectedCellValue.Size = New System.Drawing.Size(100, 20)
    Me.lblSelectedCellValue.TabIndex = 153
    Me.lblSelectedCellValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblCellValue
    '
    Me.lblCellValue.Location = New System.Drawing.Point(10, 11)
    Me.lblCellValue.Name = "lblCellValue"
    Me.lblCellValue.Size = New System.Drawing.Size(112, 16)
    Me.lblCellValue.TabIndex = 152
    Me.lblCellValue.Text = "Selected Cell Value:"
    '
    'grpNumPad
    '
    Me.grpNumPad.Controls.Add(Me.btnTab)
    Me.grpNumPad.Controls.Add(Me.btnDel)
    Me.grpNumPad.Controls.Add(Me.btnEnter)
    Me.grpNumPad.Controls.Add(Me.btnDecimal)
    Me.grpNumPad.Controls.Add(Me.btn0)
    Me.grpNumPad.Controls.Add(Me.btn9)
    Me.grpNumPad.Controls.Add(Me.btn8)
    Me.grpNumPad.Controls.Add(Me.btn7)
    Me.grpNumPad.Controls.Add(Me.btn6)
    Me.grpNumPad.Controls.Add(Me.btn5)
    Me.grpNumPad.Controls.Add(Me.btn4)
    Me.grpNumPad.Controls.Add(Me.btn3)
    Me.grpNumPad.Controls.Add(Me.btn2)
    Me.grpNumPad.Controls.Add(Me.btn1)
    Me.grpNumPad.Location = New System.Drawing.Point(3, 1)
    Me.grpNumPad.Name = "grpNumPad"
    Me.grpNumPad.Size = New System.Drawing.Size(208, 176)
    Me.grpNumPad.TabIndex = 152
    Me.grpNumPad.TabStop = False
    '
    'btnTab
    '
    Me.btnTab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnTab.Location = New System.Drawing.Point(152, 50)
    Me.btnTab.Name = "btnTab"
    Me.btnTab.Size = New System.Drawing.Size(48, 40)
    Me.btnTab.TabIndex = 160
    Me.btnTab.Text = "Tab"
    '
    'btnDel
    '
    Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnDel.Location = New System.Drawing.Point(152, 10)
    Me.btnDel.Name = "btnDel"
    Me.btnDel.Size = New System.Drawing.Size(48, 40)
    Me.btnDel.TabIndex = 159
    Me.btnDel.Text = "Del"
    '
    'btnEnter
    '
    Me.btnEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnEnter.Location = New System.Drawing.Point(152, 90)
    Me.btnEnter.Name = "btnEnter"
    Me.btnEnter.Size = New System.Drawing.Size(48, 80)
    Me.btnEnter.TabIndex = 158
    Me.btnEnter.Text = "Enter"
    '
    'btnDecimal
    '
    Me.btnDecimal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnDecimal.Location = New System.Drawing.Point(104, 130)
    Me.btnDecimal.Name = "btnDecimal"
    Me.btnDecimal.Size = New System.Drawing.Size(48, 40)
    Me.btnDecimal.TabIndex = 157
    Me.btnDecimal.Text = "."
    '
    'btn0
    '
    Me.btn0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn0.Location = New System.Drawing.Point(8, 130)
    Me.btn0.Name = "btn0"
    Me.btn0.Size = New System.Drawing.Size(96, 40)
    Me.btn0.TabIndex = 156
    Me.btn0.Text = "0"
    '
    'btn9
    '
    Me.btn9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn9.Location = New System.Drawing.Point(104, 10)
    Me.btn9.Name = "btn9"
    Me.btn9.Size = New System.Drawing.Size(48, 40)
    Me.btn9.TabIndex = 155
    Me.btn9.Text = "9"
    '
    'btn8
    '
    Me.btn8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn8.Location = New System.Drawing.Point(56, 10)
    Me.btn8.Name = "btn8"
    Me.btn8.Size = New System.Drawing.Size(48, 40)
    Me.btn8.TabIndex = 154
    Me.btn8.Text = "8"
    '
    'btn7
    '
    Me.btn7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn7.Location = New System.Drawing.Point(8, 10)
    Me.btn7.Name = "btn7"
    Me.btn7.Size = New System.Drawing.Size(48, 40)
    Me.btn7.TabIndex = 153
    Me.btn7.Text = "7"
    '
    'btn6
    '
    Me.btn6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn6.Location = New System.Drawing.Point(104, 50)
    Me.btn6.Name = "btn6"
    Me.btn6.Size = New System.Drawing.Size(48, 40)
    Me.btn6.TabIndex = 152
    Me.btn6.Text = "6"
    '
    'btn5
    '
    Me.btn5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn5.Location = New System.Drawing.Point(56, 50)
    Me.btn5.Name = "btn5"
    Me.btn5.Size = New System.Drawing.Size(48, 40)
    Me.btn5.TabIndex = 151
    Me.btn5.Text = "5"
    '
    'btn4
    '
    Me.btn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn4.Location = New System.Drawing.Point(8, 50)
    Me.btn4.Name = "btn4"
    Me.btn4.Size = New System.Drawing.Size(48, 40)
    Me.btn4.TabIndex = 150
    Me.btn4.Text = "4"
    '
    'btn3
    '
    Me.btn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn3.Location = New System.Drawing.Point(104, 90)
    Me.btn3.Name = "btn3"
    Me.btn3.Size = New System.Drawing.Size(48, 40)
    Me.btn3.TabIndex = 149
    Me.btn3.Text = "3"
    '
    'btn2
    '
    Me.btn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn2.Location = New System.Drawing.Point(56, 90)
    Me.btn2.Name = "btn2"
    Me.btn2.Size = New System.Drawing.Size(48, 40)
    Me.btn2.TabIndex = 148
    Me.btn2.Text = "2"
    '
    'btn1
    '
    Me.btn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btn1.Location = New System.Drawing.Point(8, 90)
    Me.btn1.Name = "btn1"
    Me.btn1.Size = New System.Drawing.Size(48, 40)
    Me.btn1.TabIndex = 147
    Me.btn1.Text = "1"
    '
    'tabFields
    '
    Me.tabFields.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tabFields.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
    Me.tabFields.HotTrack = True
    Me.tabFields.Location = New System.Drawing.Point(3, 183)
    Me.tabFields.Name = "tabFields"
    Me.tabFields.SelectedIndex = 0
    Me.tabFields.ShowToolTips = True
    Me.tabFields.Size = New System.Drawing.Size(557, 24)
    Me.tabFields.TabIndex = 151
    '
    'CyreNo
    '
    Me.Controls.Add(Me.grpInk)
    Me.Controls.Add(Me.grpArrows)
    Me.Controls.Add(Me.grpCellValue)
    Me.Controls.Add(Me.grpNumPad)
    Me.Controls.Add(Me.tabFields)
    Me.Name = "CyreNo"
    Me.Size = New System.Drawing.Size(568, 208)
    Me.grpArrows.ResumeLayout(False)
    Me.grpInk.ResumeLayout(False)
    Me.grpCellValue.ResumeLayout(False)
    Me.grpNumPad.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents grpArrows As System.Windows.Forms.GroupBox
  Friend WithEvents btnRight As System.Windows.Forms.Button
  Friend WithEvents btnUp As System.Windows.Forms.Button
  Friend WithEvents btnDown As System.Windows.Forms.Button
  Friend WithEvents btnLeft As System.Windows.Forms.Button
  Friend WithEvents grpInk As System.Windows.Forms.GroupBox
  Friend WithEvents btnClear As System.Windows.Forms.Button
  Friend WithEvents btnInsert As System.Windows.Forms.Button
  Friend WithEvents picInk As System.Windows.Forms.PictureBox
  Friend WithEvents picBgd As System.Windows.Forms.PictureBox
  Friend WithEvents grpCellValue As System.Windows.Forms.GroupBox
  Friend WithEvents lblCellValue As System.Windows.Forms.Label
  Friend WithEvents grpNumPad As System.Windows.Forms.GroupBox
  Friend WithEvents btnTab As System.Windows.Forms.Button
  Friend WithEvents btnDel As System.Windows.Forms.Button
  Friend WithEvents btnEnter As System.Windows.Forms.Button
  Friend WithEvents btnDecimal As System.Windows.Forms.Button
  Friend WithEvents btn0 As System.Windows.Forms.Button
  Friend WithEvents btn9 As System.Windows.Forms.Button
  Friend WithEvents btn8 As System.Windows.Forms.Button
  Friend WithEvents btn7 As System.Windows.Forms.Button
  Friend WithEvents btn6 As System.Windows.Forms.Button
  Friend WithEvents btn5 As System.Windows.Forms.Button
  Friend WithEvents btn4 As System.Windows.Forms.Button
  Friend WithEvents btn3 As System.Windows.Forms.Button
  Friend WithEvents btn2 As System.Windows.Forms.Button
  Friend WithEvents btn1 As System.Windows.Forms.Button
  Friend WithEvents tabFields As System.Windows.Forms.TabControl
  Friend WithEvents picClipboardTop As System.Windows.Forms.PictureBox
  Friend WithEvents lblSelectedCellValue As System.Windows.Forms.Label
  Friend WithEvents btnEnterTwo As System.Windows.Forms.Button
  Friend WithEvents btnDelTwo As System.Windows.Forms.Button
  Friend WithEvents btnTabTwo As System.Windows.Forms.Button

End Class
