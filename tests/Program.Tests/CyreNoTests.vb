' Tests CyreNo through its events, its named buttons, tabs, labels and group boxes, and mouse
' strokes on picInk, each test on a fresh control shown on its own form. Handlers record every
' PenEntryRecvd value and FieldSelected name in order, and each test compares those lists with
' what a user's clicks and strokes should raise. Strokes are read by the ink library's shape
' reader, so the point lists below are chosen to give a known character: WriteOne reads "1" and
' WriteZero reads "0". An Insert on an empty box raises nothing, which the tests use to show the
' box was cleared.
Imports Xunit

''' <summary>
''' Drives CyreNo shown on a form, so its first paint has created the ink collector.
''' </summary>
Public Class CyreNoTests
  Implements IDisposable

  Private ReadOnly objCyreNo As CyreNo.CyreNo = Show(New CyreNo.CyreNo)
  Private ReadOnly objEntries As New List(Of String)
  Private ReadOnly objFields As New List(Of String)

  Public Sub New()
    AddHandler objCyreNo.PenEntryRecvd, Sub(oEntry) objEntries.Add(oEntry)
    AddHandler objCyreNo.FieldSelected, Sub(sFieldName) objFields.Add(sFieldName)
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Close(objCyreNo)
  End Sub

  Private Sub Click(ParamArray ByVal sButtons() As String)
    For Each sButton As String In sButtons
      Child(Of Button)(objCyreNo, sButton).PerformClick()
    Next
  End Sub

  Private ReadOnly Property Ink As PictureBox
    Get
      Return Child(Of PictureBox)(objCyreNo, "picInk")
    End Get
  End Property

  Private Sub WriteOne()
    ' Width 2, height 75: the ends are 75 apart, far beyond the quarter-side margin of 18.75, no
    ' middle point is lowest or leftmost, and 75 >= 2 * 2, so the shape reads "1".
    Stroke(Ink, MouseButtons.Left, New Point(40, 10), New Point(41, 50), New Point(42, 85))
  End Sub

  Private Sub WriteZero(Optional ByVal eButton As MouseButtons = MouseButtons.Left)
    ' Width 40, height 60, margin 15: the ends are only about 2.2 apart, so the shape reads "0";
    ' the right button marks the stroke as the eraser's.
    Stroke(Ink, eButton, New Point(100, 10), New Point(80, 40), New Point(100, 70), New Point(120, 40), New Point(101, 12))
  End Sub

  <Fact>
  Public Sub KeypadRaisesEachKeyCaption()
    Dim sKeys As String() = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Decimal", "Del", "Enter", "Tab", "DelTwo", "EnterTwo", "TabTwo"}
    Click(sKeys.Select(Function(s) "btn" & s).ToArray())
    ' Decimal raises ".", and each Two key raises the same caption as its plain twin.
    Assert.Equal({"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", ".", "Del", "Enter", "Tab", "Del", "Enter", "Tab"}, objEntries)
  End Sub

  <Fact>
  Public Sub KeysOtherThanDigitsAndTabRaiseTheWrittenInkFirst()
    WriteOne()
    ' With "1" written, digits and both Tab keys raise only their own captions and leave the ink
    ' in place.
    Click("btn5", "btnTab", "btnTabTwo")
    Assert.Equal({"5", "Tab", "Tab"}, objEntries)
    Click("btnDecimal", "btnDel")
    ' Decimal raises the written "1" first; Del then raises nothing before its caption, so the box
    ' was emptied.
    Assert.Equal({"5", "Tab", "Tab", "1", ".", "Del"}, objEntries)
  End Sub

  <Fact>
  Public Sub ArrowKeysRaiseTheirDirections()
    Click("btnUp", "btnDown", "btnLeft", "btnRight")
    Assert.Equal({"Up", "Down", "Left", "Right"}, objEntries)
  End Sub

  <Fact>
  Public Sub GridFieldsAddTabsAfterThoseThere()
    objCyreNo.GridFields = New ArrayList From {"Item", "Quantity"}
    ' A second assignment appends its fields after the tabs already there rather than replacing
    ' them.
    objCyreNo.GridFields = New ArrayList From {"Price"}
    Dim objTabs As TabControl = Child(Of TabControl)(objCyreNo, "tabFields")
    Assert.Equal({"Item", "Quantity", "Price"}, objTabs.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
  End Sub

  <Fact>
  Public Sub SelectedFieldValueSelectsTheFirstTabWithThatCaption()
    objCyreNo.GridFields = New ArrayList From {"Item", "Quantity", "Price", "Quantity"}
    Dim objTabs As TabControl = Child(Of TabControl)(objCyreNo, "tabFields")
    objFields.Clear()
    ' With Quantity listed twice, the first one, at index 1, is selected and FieldSelected fires
    ' once.
    objCyreNo.SelectedFieldValue = "Quantity"
    Assert.Equal(1, objTabs.SelectedIndex)
    Assert.Equal("Quantity", objCyreNo.SelectedFieldValue)
    Assert.Equal({"Quantity"}, objFields)
  End Sub

  <Fact>
  Public Sub FieldSelectionRules()
    objCyreNo.GridFields = New ArrayList From {"Item", "Quantity", "Price"}
    Dim objTabs As TabControl = Child(Of TabControl)(objCyreNo, "tabFields")
    objFields.Clear()
    ' An unknown caption leaves the first tab selected and raises nothing.
    objCyreNo.SelectedFieldValue = "Total"
    Assert.Equal(0, objTabs.SelectedIndex)
    Dim objPrice As Rectangle = objTabs.GetTabRect(2)
    ' A press five pixels inside the Price tab selects it as a user would and raises its name.
    Raise(objTabs, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, objPrice.X + 5, objPrice.Y + 5, 0))
    Assert.Equal({"Price"}, objFields)
    Assert.Equal("Price", objCyreNo.SelectedFieldValue)

    ' Before the first paint the tab is selected but nothing is raised.
    Dim objHidden As New CyreNo.CyreNo
    AddHandler objHidden.FieldSelected, Sub(sFieldName) objFields.Add(sFieldName)
    objHidden.GridFields = New ArrayList From {"Item", "Quantity"}
    ' This control was never shown, so the tab is selected but no FieldSelected is added to the
    ' list.
    objHidden.SelectedFieldValue = "Quantity"
    Assert.Equal("Quantity", objHidden.SelectedFieldValue)
    Assert.Equal({"Price"}, objFields)
  End Sub

  <Fact>
  Public Sub SelectedCellValueShowsAValueAndIgnoresDBNull()
    objCyreNo.SelectedCellValue = "12.50"
    ' DBNull is ignored, so both the property and the label keep 12.50.
    objCyreNo.SelectedCellValue = DBNull.Value
    Assert.Equal("12.50", objCyreNo.SelectedCellValue)
    Assert.Equal("12.50", Child(Of Label)(objCyreNo, "lblSelectedCellValue").Text)
  End Sub

  <Fact>
  Public Sub InputPanelStyleLaysOutTheInkGroup()
    Dim objInk As GroupBox = Child(Of GroupBox)(objCyreNo, "grpInk")
    objCyreNo.InputPanelStyle = CyreNo.CyreNo.PanelStyle.FullClipboardStyle
    Assert.Equal({0, 568}, {objInk.Left, objInk.Width})
    objCyreNo.InputPanelStyle = CyreNo.CyreNo.PanelStyle.ClipboardAndArrowKeysStyle
    ' The arrows and cell value groups start 10 pixels past the end of the ink group's width of
    ' 418.
    Assert.Equal({0, 418, 428, 428}, {objInk.Left, objInk.Width, Child(Of GroupBox)(objCyreNo, "grpArrows").Left, Child(Of GroupBox)(objCyreNo, "grpCellValue").Left})
    objCyreNo.InputPanelStyle = CyreNo.CyreNo.PanelStyle.NumericKeypadStyle
    Assert.Equal({219, 205}, {objInk.Left, objInk.Width})
    Assert.Equal(CyreNo.CyreNo.PanelStyle.NumericKeypadStyle, objCyreNo.InputPanelStyle)
  End Sub

  <Fact>
  Public Sub ResizingFollowsTheTabStripWidth()
    Dim objInk As GroupBox = Child(Of GroupBox)(objCyreNo, "grpInk")
    Dim objClear As Button = Child(Of Button)(objCyreNo, "btnClear")
    Dim objInsert As Button = Child(Of Button)(objCyreNo, "btnInsert")
    Dim Layout = Function() {objClear.Width, objInsert.Width, objInsert.Right, Child(Of GroupBox)(objCyreNo, "grpArrows").Left, Child(Of GroupBox)(objCyreNo, "grpCellValue").Left}

    objCyreNo.Width = 700
    ' At 700 wide both buttons are 80, at 540 and 480 they are 45; Insert ends level with picInk,
    ' and the two right groups sit 8 pixels past the ink group.
    Assert.Equal({80, 80, Ink.Right, objInk.Right + 8, objInk.Right + 8}, Layout())
    objCyreNo.Width = 540
    Assert.Equal({45, 45, Ink.Right, objInk.Right + 8, objInk.Right + 8}, Layout())
    objCyreNo.Width = 480
    Assert.Equal({45, 45, Ink.Right, objInk.Right + 8, objInk.Right + 8}, Layout())
    Assert.Equal(134, objInk.Width)
    Assert.Equal(AnchorStyles.Left Or AnchorStyles.Top, objInk.Anchor)
  End Sub

  <Fact>
  Public Sub TabletPcOsInstalledFindsTheRecognizer()
    ' A fresh control that was never shown is enough for the check.
    Assert.True(New CyreNo.CyreNo().TabletPcOsInstalled())
  End Sub

  <Fact>
  Public Sub InsertRaisesTheWrittenTextAndClearsTheBox()
    WriteOne()
    WriteZero()
    ' The strokes read "10"; the second Insert raises nothing, so the first one emptied the box.
    Click("btnInsert", "btnInsert")
    Assert.Equal({"10"}, objEntries)
  End Sub

  <Fact>
  Public Sub InkStaysWhileThePenIsDown()
    WriteOne()
    ' While the pen is down, Clear leaves the ink and Insert raises "1" without clearing it; the
    ' release at the same point adds a stroke of zero size whose ends meet, which reads "0", so
    ' the last Insert gives "10".
    Raise(Ink, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 50, 0))
    Click("btnClear", "btnInsert")
    Raise(Ink, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 100, 50, 0))
    Click("btnInsert")
    Assert.Equal({"1", "10"}, objEntries)
  End Sub

  <Fact>
  Public Sub ClearEmptiesTheBoxWithoutRaising()
    WriteOne()
    ' Clear empties the box without raising anything, and the Insert after it finds nothing.
    Click("btnClear", "btnInsert")
    Assert.Empty(objEntries)
  End Sub

  <Fact>
  Public Sub TickRaisesTheTextBeforeItThenEnter()
    WriteOne()
    ' Width 35, height 50, margin 12.5: the lowest point is in the middle, 20 below the start, the
    ' end is above the start, and the low point lies between the ends in x, so it reads "v", the
    ' Check gesture.
    Stroke(Ink, MouseButtons.Left, New Point(60, 50), New Point(70, 70), New Point(95, 20))
    Click("btnInsert")
    ' The tick raises the "1" before it, then Enter, and leaves the box empty for the Insert.
    Assert.Equal({"1", "Enter"}, objEntries)
  End Sub

  <Fact>
  Public Sub ChevronRaisesBackSpaceAndLeavesTheInk()
    WriteOne()
    ' Width 30, height 60, margin 15: the middle point is leftmost, 30 left of both ends and
    ' between them in y, so it reads "<", the ChevronLeft gesture.
    Stroke(Ink, MouseButtons.Left, New Point(100, 10), New Point(70, 40), New Point(100, 70))
    Click("btnInsert")
    ' BackSpace is raised at once, while the chevron's ink stays and Insert reads it as "<" after
    ' the "1".
    Assert.Equal({"BackSpace", "1<"}, objEntries)
  End Sub

  <Fact>
  Public Sub EraserStrokeIsRemovedAtOnce()
    WriteOne()
    ' The right button gives an inverted cursor; that stroke is removed at once and is never read
    ' as a gesture.
    WriteZero(MouseButtons.Right)
    Click("btnInsert")
    Assert.Equal({"1"}, objEntries)
  End Sub

  <Fact>
  Public Sub PenDownShowsClearAndInsert()
    Dim objButtons As Button() = {Child(Of Button)(objCyreNo, "btnClear"), Child(Of Button)(objCyreNo, "btnInsert")}
    For Each objButton As Button In objButtons
      objButton.Visible = False
    Next
    Raise(Ink, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
    ' A pen press alone brings back both hidden buttons.
    Assert.All(objButtons, Sub(b) Assert.True(b.Visible))
  End Sub
End Class
