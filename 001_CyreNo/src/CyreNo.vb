Imports Microsoft.Ink


''' <summary>
''' Collects grid input from on-screen keys and from handwriting, and reports every entry to the
''' host through PenEntryRecvd as a plain string: a digit, a key name, an arrow direction,
''' recognised text, "Enter" or "BackSpace". The ink collector and recognizers are only created on
''' the first paint, so ink handling needs the control to have been shown once. The host fills the
''' field tabs through GridFields, pushes the current cell through SelectedCellValue and
''' SelectedFieldValue, and hears tab changes through FieldSelected. Layout is set by
''' InputPanelStyle and adjusted again on every resize. Handler errors are rethrown with the control
''' and handler name added to the message.
''' </summary>
Public Class CyreNo
  Inherits System.Windows.Forms.UserControl

  Private WithEvents objInkCollector As Microsoft.Ink.InkCollector
  Private objRecognizers As Microsoft.Ink.Recognizers

  ' Define possible values for stroke width used for different ink pens
  Private Const ThinInkWidth As Integer = 10
  ''' <summary>
  ''' Widths are in ink space units (HIMETRIC, 0.01 mm), so 100 draws a 1 mm stroke.
  ''' </summary>
  Private Const MediumInkWidth As Integer = 100
  Private Const ThickInkWidth As Integer = 200

  ''' <summary>
  ''' Stays True until the first paint, which also keeps FieldSelected from being raised before
  ''' then.
  ''' </summary>
  Private blnFirstPaint As Boolean = True
  ''' <summary>
  ''' Holds the list reference the host assigned; each item's text becomes a tab caption.
  ''' </summary>
  Private marlGridFields As New ArrayList
  ''' <summary>
  ''' Kept as an Integer and cast back to PanelStyle in the getter.
  ''' </summary>
  Private mintInputPanelStyle As Integer

  ''' <summary>
  ''' oEntry is always a string, although the event declares it as Object.
  ''' </summary>
  Public Event PenEntryRecvd(ByVal oEntry As Object)
  Public Event FieldSelected(ByVal sFieldName As String)

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

  Private Sub CyreNo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    Try

      If blnFirstPaint = True Then
        blnFirstPaint = False
        InitializeCyreNo()
      End If

    Catch oEX As Exception
      Throw New Exception(oEX.Message & " : " & Me.Name & ":CyreNo_Paint", oEX.InnerException)
    End Try
  End Sub

  Private Sub CyreNo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    Try
      Dim objAnchor As System.Windows.Forms.AnchorStyles = System.Windows.Forms.AnchorStyles.Left + System.Windows.Forms.AnchorStyles.Top + System.Windows.Forms.AnchorStyles.Right

      ' Example: a tab strip width of 500 skips this branch and takes the next one, shrinking
      ' Clear and Insert to 45; a width of 400 pins the ink group at 134 and drops the Right
      ' anchor, so the group stops stretching.
      If Me.tabFields.Width < 485 Then 'button width (80) * 6 buttons
        Me.grpInk.Width = 134 'button width 80 + 32 for box + 1 for left and right + gap on left & right of 10
        objAnchor = System.Windows.Forms.AnchorStyles.Left + System.Windows.Forms.AnchorStyles.Top
      ElseIf Me.tabFields.Width < 557 Then
        Me.btnClear.Width = 45
        Me.btnInsert.Width = 45
      Else
        If Me.btnClear.Width < 80 Then
          Me.btnClear.Width = 80
        End If
        If Me.btnInsert.Width < 80 Then
          Me.btnInsert.Width = 80
        End If
      End If

      ' Shrinks the buttons whenever Insert would overlap Clear, whichever branch ran above.
      If Me.btnInsert.Left < (Me.btnClear.Left + Me.btnClear.Width) Then
        Me.btnClear.Width = 45
        Me.btnInsert.Width = 45
      End If

      ' Right-aligns Insert with the ink box, for example 24 + 160 - 80 = 104, which matches the
      ' designer layout.
      Me.btnInsert.Left = Me.picInk.Width + Me.picInk.Left - Me.btnInsert.Width

      Me.grpArrows.Left = Me.grpInk.Left + Me.grpInk.Width + 8
      Me.grpCellValue.Left = Me.grpInk.Left + Me.grpInk.Width + 8

      Me.grpInk.Anchor = objAnchor
    Catch ex As Exception

    End Try
  End Sub

  Private Sub InitializeCyreNo()
    ' Binds the collector to picInk's window, so only pen input over that box is captured.
    objInkCollector = New Microsoft.Ink.InkCollector(Me.picInk.Handle)
    objInkCollector.DefaultDrawingAttributes.Width = MediumInkWidth
    ' InkAndGesture lets a stroke be reported as a gesture as well as kept as ink.
    objInkCollector.CollectionMode = Microsoft.Ink.CollectionMode.InkAndGesture

    'Enable enter gesture and backspace gesture
    objInkCollector.SetGestureStatus(ApplicationGesture.Check, True)
    objInkCollector.SetGestureStatus(ApplicationGesture.ChevronLeft, True)
    objInkCollector.Enabled = True
    objRecognizers = New Microsoft.Ink.Recognizers
  End Sub


  Public Property GridFields() As ArrayList
    Get
      Return Me.marlGridFields
    End Get
    Set(ByVal Value As ArrayList)
      ' Tabs are appended after any that already exist; items are converted to strings implicitly
      ' for the captions.
      Me.marlGridFields = Value
      Try
        'Initialize Grid Fields Tabs - to be called once when a new list is passed in.
        Dim lngFieldCount As Integer
        Dim tabNewTabPage As TabPage
        For lngFieldCount = 0 To Me.marlGridFields.Count - 1
          tabNewTabPage = New TabPage
          tabNewTabPage.Text = Me.marlGridFields(lngFieldCount)
          Me.tabFields.TabPages.Add(tabNewTabPage)
        Next
      Catch oEx As Exception
        Throw New Exception(oEx.Message & " : " & Me.Name & ":Property Set GridFields As ArrayList", oEx.InnerException)
      End Try

    End Set
  End Property

  Public Property InputPanelStyle() As PanelStyle
    Get
      Return CType(Me.mintInputPanelStyle, PanelStyle)
    End Get
    Set(ByVal Value As PanelStyle)
      Me.mintInputPanelStyle = Value
      Try
        ' Example for a 568-wide control: FullClipboard gives the ink group 568;
        ' ClipboardAndArrowKeys gives it 418 and puts the arrows at 428 (a 10 gap); any other
        ' value gives it 205, starting at 219 beside the keypad.
        If Value = PanelStyle.FullClipboardStyle Then
          Me.grpInk.Left = 0
          Me.grpInk.Width = Me.Width
        ElseIf Value = PanelStyle.ClipboardAndArrowKeysStyle Then
          Me.grpInk.Left = 0
          Me.grpInk.Width = Me.Width - 150
          Me.grpArrows.Left = Me.grpInk.Left + Me.grpInk.Width + 10
          Me.grpCellValue.Left = Me.grpInk.Left + Me.grpInk.Width + 10
        Else
          Me.grpInk.Left = 219
          Me.grpInk.Width = Me.Width - 363
        End If
      Catch oEx As Exception
        Throw New Exception(oEx.Message & " : " & Me.Name & ":Property Set InputPanelStyle As PanelStyle", oEx.InnerException)
      End Try
    End Set
  End Property


  Public Property SelectedCellValue()
    Get
      Return Me.lblSelectedCellValue.Text
    End Get
    Set(ByVal Value)
      ' A DBNull value is ignored, so the label keeps showing the previous value.
      If Not IsDBNull(Value) Then
        Me.lblSelectedCellValue.Text = Value
      End If
    End Set
  End Property

  Public Property SelectedFieldValue()
    Get
      Return Me.tabFields.SelectedTab.Text
    End Get
    Set(ByVal Value)
      If Not IsDBNull(Value) Then
        Dim lngTabIndexCount As Integer
        ' Only the first tab whose caption matches is selected; if nothing matches, the selection
        ' is left as it was. A change of index raises FieldSelected through the handler below.
        For lngTabIndexCount = 0 To Me.tabFields.TabPages.Count() - 1
          If Me.tabFields.TabPages.Item(lngTabIndexCount).Text = Value Then
            Me.tabFields.SelectedIndex = lngTabIndexCount
            Exit For
          End If
        Next
      End If
    End Set
  End Property

  Public Function TabletPcOsInstalled() As Boolean
    Try
      ' Replaces the recognizer set created on first paint, so it can be called before the control
      ' is shown.
      objRecognizers = New Microsoft.Ink.Recognizers
      If objRecognizers.Count > 0 Then
        Return True
      Else
        Return False
      End If
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":TabletPcOsInstalled Function", oEx.InnerException)
    End Try
  End Function

  Private Sub Btn_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, _
   btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, _
   btnDel.Click, btnEnter.Click, btnTab.Click, btnDecimal.Click, _
   btnDelTwo.Click, btnEnterTwo.Click, btnTabTwo.Click
    Try
      ' Always check for ink entry before sending it back
      ' but do not check if key pressed was a number or Tab.
      If Not IsNumeric(sender.text) And sender.text <> "Tab" Then
        ' IsNumeric(".") is False, so the decimal key also flushes ink. Example: with "12"
        ' written, pressing "." raises "12" first and then ".".
        CheckForInkEntry()
      End If

      ' sender is late-bound, so the key's caption is what gets sent.
      RaiseEvent PenEntryRecvd(sender.text)
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":Btn_Click", oEx.InnerException)
    End Try
  End Sub

  Private Sub BtnArrows_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles btnUp.Click, btnDown.Click, btnLeft.Click, btnRight.Click
    ' Uses Tag rather than Text because arrow captions are Wingdings glyphs; the tags give "Up",
    ' "Down", "Left" or "Right".
    RaiseEvent PenEntryRecvd(sender.tag)
  End Sub


  Private Sub picInk_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picInk.MouseDown
    ' Clear and Insert are shown once the pen or mouse first touches the ink box.
    Me.btnClear.Visible = True
    Me.btnInsert.Visible = True
  End Sub

  Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsert.Click
    Try
      CheckForInkEntry()
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":btnInsert_Click", oEx.InnerException)
    End Try
  End Sub

  Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
    Try
      ClearInkEntry()
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":btnClear_Click", oEx.InnerException)
    End Try
  End Sub

  Private Sub tabFields_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabFields.SelectedIndexChanged
    Try
      If blnFirstPaint = True Then
        Exit Sub
      End If
      RaiseEvent FieldSelected(Me.tabFields.SelectedTab.Text)
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":tabFields_SelectedIndexChanged", oEx.InnerException)
    End Try
  End Sub

  Private Sub objInkCollector_Stroke(ByVal sender As Object, ByVal e As Microsoft.Ink.InkCollectorStrokeEventArgs) Handles objInkCollector.Stroke
    Try
      'Delete selected stroke and refresh picture
      If e.Cursor.Inverted = True Then
        ' An inverted cursor is the pen's eraser end; its stroke is removed as soon as it ends, so
        ' erasing leaves no ink.
        objInkCollector.Ink.DeleteStroke(e.Stroke)
        Me.picInk.Refresh()
      End If
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":objInkCollector_Stroke", oEx.InnerException)
    End Try
  End Sub

  Private Sub objInkCollector_Gesture(ByVal sender As Object, ByVal e As Microsoft.Ink.InkCollectorGestureEventArgs) Handles objInkCollector.Gesture
    Try
      ' Only the first (best) gesture candidate is checked; other gestures are ignored.
      If e.Gestures(0).Id = ApplicationGesture.Check Then
        CheckForInkEntry(True)
        ' Pending ink is raised before "Enter", so the host receives the value before the commit.
        RaiseEvent PenEntryRecvd("Enter")
      ElseIf e.Gestures(0).Id = ApplicationGesture.ChevronLeft Then
        ' The back-chevron sends only "BackSpace" and leaves the written ink in place.
        RaiseEvent PenEntryRecvd("BackSpace")
      End If
    Catch oEx As Exception
      Throw New Exception(oEx.Message & " : " & Me.Name & ":objInkCollector_Gesture", oEx.InnerException)
    End Try
  End Sub

  Private Sub CheckForInkEntry(Optional ByVal bRemoveGesture As Boolean = False)

    'All ink is recognized on an Ink recognizer using the collected strokes
    'If no ink recognizers are available, return nothing
    If Me.objRecognizers.Count = 0 Then
      MessageBox.Show("There are no handwriting recognizers installed.  You must be running on a tablet pc in order to use this functionality.")
      Exit Sub
    End If

    Dim sStrokes As String
    ' Strokes.ToString returns the default recognizer's best text for all collected strokes.
    sStrokes = objInkCollector.Ink.Strokes.ToString

    If sStrokes <> "" Then
      If bRemoveGesture Then
        'The Enter gesture included an extra stroke, get rid of it.
        sStrokes = Strings.Left(sStrokes, Len(sStrokes) - 1)
      End If

      RaiseEvent PenEntryRecvd(sStrokes)
      ' Only delete strokes if the pen is up.
      ' If the pen is still collecting ink, do not
      ' remove what has been written.
      If objInkCollector.CollectingInk = False Then
        ' Ink is cleared only after its text has been raised, so the box is empty for the next
        ' entry.
        objInkCollector.Ink.DeleteStrokes(objInkCollector.Ink.Strokes)
        Me.picInk.Refresh()
      End If

    End If
  End Sub

  Private Sub ClearInkEntry()
    ' If no ink recognizers are available, return nothing
    If Me.objRecognizers.Count = 0 Then
      MessageBox.Show("There are no handwriting recognizers installed.  You must be running on a tablet pc in order to use this functionality.")
      Exit Sub
    End If

    ' Only delete strokes if the pen is up.
    ' If the pen is still collecting ink, do not
    ' remove what has been written.
    If objInkCollector.CollectingInk = False Then
      objInkCollector.Ink.DeleteStrokes(objInkCollector.Ink.Strokes)
      Me.picInk.Refresh()
    End If

  End Sub

#Region "Enumerations"
  ''' <summary>
  ''' Any value other than 1 or 2, including NumericKeypadStyle, falls into the keypad layout branch
  ''' of InputPanelStyle.
  ''' </summary>
  Public Enum PanelStyle
    NumericKeypadStyle = 0
    FullClipboardStyle = 1
    ClipboardAndArrowKeysStyle = 2
  End Enum
#End Region

End Class
