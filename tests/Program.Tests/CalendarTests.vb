' Tests Calendar through its public members, its named child labels and a private tooltip field,
' each test using a fresh calendar and a fresh temporary PNG. Field initialisers run before the
' constructor, so the calendar is already shown and drawn when the handlers are attached, and
' nothing raised while it was first drawn is recorded. Each handler appends one line to objEvents,
' and the tests compare that list with the expected lines in order. Dispose closes the host form
' and deletes the picture file.
Imports System.Reflection
Imports CylaTix
Imports Xunit

''' <summary>
''' Drives a Calendar shown on a form, so its Load has drawn the month of today.
''' </summary>
Public Class CalendarTests
  Implements IDisposable

  Private ReadOnly objCalendar As Calendar = Show(New Calendar)
  Private ReadOnly objEvents As New List(Of String)
  ''' <summary>
  ''' GetTempFileName creates an empty file, and the constructor then writes a 4 by 4 PNG into it,
  ''' so every test passes a readable picture.
  ''' </summary>
  Private ReadOnly sImage As String = IO.Path.GetTempFileName()
  ''' <summary>
  ''' Index of the first day's cell, with Sunday as cell 0: Weekday counts Sunday as 1, so a month
  ''' that starts on a Wednesday gives 4 - 1 = 3.
  ''' </summary>
  Private ReadOnly intFirstCell As Integer = Weekday(DateSerial(Year(Today), Month(Today), 1)) - 1

  Public Sub New()
    AddHandler objCalendar.DateClicked, Sub(d) objEvents.Add("DateClicked " & d.ToString("yyyy-MM-dd"))
    AddHandler objCalendar.SelectedMonthChanged, Sub(d) objEvents.Add("SelectedMonthChanged " & d.ToString("yyyy-MM-dd"))
    AddHandler objCalendar.ImageClicked, Sub(d, sTag) objEvents.Add("ImageClicked " & d.ToString("yyyy-MM-dd") & " " & sTag)
    Using objBitmap As New Bitmap(4, 4)
      objBitmap.Save(sImage, Imaging.ImageFormat.Png)
    End Using
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Close(objCalendar)
    IO.File.Delete(sImage)
  End Sub

  Private Function Cell(ByVal intIndex As Integer) As Label
    Return Child(Of Label)(objCalendar, "lblDay" & intIndex)
  End Function

  Private Function TodayCell() As Label
    ' With the first day in cell 3, the 10th is cell 3 + 10 - 1 = 12.
    Return Cell(intFirstCell + Today.Day - 1)
  End Function

  ''' <summary>
  ''' The first or second day of the month, whichever is not today.
  ''' </summary>
  Private Function OtherCell() As Label
    ' On the 1st this gives the 2nd's cell, so the other cell never carries today's own colouring.
    Return Cell(intFirstCell + If(Today.Day = 1, 1, 0))
  End Function

  Private Function Pictures() As PictureBox()
    Return objCalendar.Controls.OfType(Of PictureBox).ToArray()
  End Function

  <Fact>
  Public Sub LoadDrawsTheMonthOfToday()
    Assert.Equal(Format(Today, "MMMM yyyy"), Child(Of Label)(objCalendar, "lblMonthYear").Text)
    ' All 42 cells are checked: a cell is visible only when its index minus the first cell falls
    ' inside the month, and it then shows that day's number.
    For i As Integer = 0 To 41
      Dim intDay As Integer = i - intFirstCell + 1
      Dim blnInMonth As Boolean = intDay >= 1 AndAlso intDay <= Date.DaysInMonth(Today.Year, Today.Month)
      Assert.Equal(blnInMonth, Cell(i).Visible)
      If blnInMonth Then Assert.Equal(CStr(intDay), Cell(i).Text)
    Next
    ' Today's cell is marked Azure after Load, without any click.
    Assert.Equal(Color.Azure, TodayCell().BackColor)
  End Sub

  <Fact>
  Public Sub DayClickRaisesTheDayAndHighlightsIt()
    objCalendar.HighlightSelectedDay = True
    Dim objOther As Label = OtherCell()
    Raise(TodayCell(), "OnClick", EventArgs.Empty)
    Assert.Equal(Color.FromKnownColor(KnownColor.Highlight), TodayCell().BackColor)
    Raise(objOther, "OnClick", EventArgs.Empty)
    Assert.Equal(Color.FromKnownColor(KnownColor.Highlight), objOther.BackColor)
    ' Selecting another day returns today's cell to its Azure mark, not to the plain window
    ' colour.
    Assert.Equal(Color.Azure, TodayCell().BackColor)
    Dim dtmOther As Date = DateSerial(Year(Today), Month(Today), CInt(objOther.Text))
    ' Each click raises one DateClicked, in click order.
    Assert.Equal({"DateClicked " & Today.ToString("yyyy-MM-dd"), "DateClicked " & dtmOther.ToString("yyyy-MM-dd")}, objEvents)
  End Sub

  <Fact>
  Public Sub DayClickWithoutHighlightLeavesTheCellUnmarked()
    Raise(OtherCell(), "OnClick", EventArgs.Empty)
    ' A fresh calendar has HighlightSelectedDay off, so the clicked cell keeps the window colour.
    Assert.Equal(Color.FromKnownColor(KnownColor.Window), OtherCell().BackColor)
  End Sub

  <Fact>
  Public Sub ArrowsMoveByOneMonthAndRedraw()
    ' From 31 January, moving forward lands on 28 February, the last day there, and going back
    ' keeps the 28th, as the expected events show.
    objCalendar.dtmSelectedDate = #1/31/2027#
    Raise(Child(Of Label)(objCalendar, "lblMonthNext"), "OnClick", EventArgs.Empty)
    Assert.Equal("February 2027", Child(Of Label)(objCalendar, "lblMonthYear").Text)
    ' 1 February 2027 is a Monday.
    Assert.Equal({"1", "28"}, {Cell(1).Text, Cell(28).Text})
    ' Cell 29 would hold 1 March, so it is hidden.
    Assert.False(Cell(29).Visible)
    Raise(Child(Of Label)(objCalendar, "lblMonthPrev"), "OnClick", EventArgs.Empty)
    Assert.Equal({"SelectedMonthChanged 2027-02-28", "SelectedMonthChanged 2027-01-28"}, objEvents)
  End Sub

  <Fact>
  Public Sub DisplayImageForDateLaysAPictureOnTheDay()
    Assert.True(objCalendar.DisplayImageForDate(Today, sImage, "order 7", Calendar.enuImgPosition.Four, "Order 7 due"))
    Dim objPicture As PictureBox = Pictures().Single()
    Assert.Equal(New Rectangle(TodayCell().Left + 41, TodayCell().Top + 14, 30, 25), objPicture.Bounds)
    ' The tooltip is a private field, so it is read by reflection, and the name must match
    ' Calendar's field.
    Dim objToolTip As ToolTip = GetType(Calendar).GetField("objToolTip", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objCalendar)
    Assert.Equal("Order 7 due", objToolTip.GetToolTip(objPicture))
    Assert.True(objCalendar.AnyImagesVisible)
  End Sub

  <Fact>
  Public Sub PictureRules()
    ' A date a month on, or a year on in today's month, is refused: False is returned, nothing is
    ' placed and AnyImagesVisible stays False.
    Assert.False(objCalendar.DisplayImageForDate(Today.AddMonths(1), sImage, "", Calendar.enuImgPosition.One))
    Assert.False(objCalendar.DisplayImageForDate(Today.AddYears(1), sImage, "", Calendar.enuImgPosition.One))
    Assert.Empty(Pictures())
    Assert.False(objCalendar.AnyImagesVisible)
    ' Assert.Throws needs the exact type, so a missing file must raise System.Exception itself,
    ' and it must leave no picture behind.
    Assert.Throws(Of Exception)(Function() objCalendar.DisplayImageForDate(Today, sImage & ".missing", "", Calendar.enuImgPosition.One))
    Assert.Empty(Pictures())

    ' Four pictures fit on one day without covering each other.
    For Each ePosition As Calendar.enuImgPosition In [Enum].GetValues(GetType(Calendar.enuImgPosition))
      ' One picture for each position on today, and the pair loop below takes there to be four
      ' positions.
      objCalendar.DisplayImageForDate(Today, sImage, "", ePosition)
    Next
    Dim objBounds As Rectangle() = Pictures().Select(Function(p) p.Bounds).ToArray()
    Assert.All(objBounds, Sub(r) Assert.True(TodayCell().Bounds.Contains(r)))
    For i As Integer = 0 To 3
      For j As Integer = i + 1 To 3
        Assert.False(objBounds(i).IntersectsWith(objBounds(j)))
      Next
    Next
  End Sub

  <Fact>
  Public Sub PictureClickRaisesItsDateAndTag()
    objCalendar.DisplayImageForDate(Today, sImage, "order 7", Calendar.enuImgPosition.One)
    Raise(Pictures().Single(), "OnClick", EventArgs.Empty)
    Assert.Equal({"ImageClicked " & Today.ToString("yyyy-MM-dd") & " order 7"}, objEvents)
  End Sub

  <Fact>
  Public Sub ClearAllImagesRemovesEveryPicture()
    For i As Integer = 1 To 3
      objCalendar.DisplayImageForDate(Today, sImage, CStr(i), Calendar.enuImgPosition.Two)
    Next
    ' Three pictures at the same position are all removed by one call.
    objCalendar.ClearAllImages()
    Assert.Empty(Pictures())
    Assert.False(objCalendar.AnyImagesVisible)

    ' Four pictures on every day of the month are all gone after one call.
    For intDay As Integer = 1 To Date.DaysInMonth(Today.Year, Today.Month)
      For Each ePosition As Calendar.enuImgPosition In [Enum].GetValues(GetType(Calendar.enuImgPosition))
        ' Up to 31 days times 4 positions, 124 pictures, are placed before the single clear.
        objCalendar.DisplayImageForDate(DateSerial(Today.Year, Today.Month, intDay), sImage, "", ePosition)
      Next
    Next
    objCalendar.ClearAllImages()
    Assert.Empty(Pictures())
  End Sub

  <Fact>
  Public Sub TitleColoursColourTheTitleAndBothArrows()
    ' Both title colours must reach the title and the two arrow labels.
    objCalendar.MonthTitleBackColor = Color.Navy
    objCalendar.MonthTitleForeColor = Color.White
    For Each sName As String In {"lblMonthYear", "lblMonthPrev", "lblMonthNext"}
      Assert.Equal({Color.Navy, Color.White}, {Child(Of Label)(objCalendar, sName).BackColor, Child(Of Label)(objCalendar, sName).ForeColor})
    Next
  End Sub

  <Fact>
  Public Sub GetValueFromDelimitedStringCountsFromZero()
    ' Index 0 is the first field and 2 the last of three; 3 is past the end and throws
    ' IndexOutOfRangeException rather than returning an empty string.
    Assert.Equal({"a", "c"}, {objCalendar.GetValueFromDelimitedString("a,b,c", ",", 0), objCalendar.GetValueFromDelimitedString("a,b,c", ",", 2)})
    Assert.Throws(Of IndexOutOfRangeException)(Function() objCalendar.GetValueFromDelimitedString("a,b,c", ",", 3))
  End Sub
End Class
