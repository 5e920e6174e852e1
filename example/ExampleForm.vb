''' <summary>
''' Hosts one CyreNo and one Calendar as a grid's host would, and writes every event that they
''' raise to standard output, one line each. An optional argument names the CyreNo panel style,
''' for example FullClipboardStyle.
''' </summary>
Public Class ExampleForm
  Inherits Form

  Private WithEvents objCyreNo As New CyreNo.CyreNo
  Private WithEvents objCalendar As New CylaTix.Calendar

  <STAThread()>
  Public Shared Sub Main(ByVal sArgs() As String)
    Application.Run(New ExampleForm(sArgs))
  End Sub

  Public Sub New(ByVal sArgs() As String)
    Me.Text = "CyreNo and Calendar"
    Me.ClientSize = New Size(568, 664)
    objCyreNo.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
    objCalendar.Top = objCyreNo.Height + 8
    Me.Controls.Add(objCyreNo)
    Me.Controls.Add(objCalendar)

    objCyreNo.GridFields = New ArrayList From {"Item", "Quantity", "Price"}
    objCyreNo.SelectedCellValue = "12.50"
    If sArgs.Length > 0 Then objCyreNo.InputPanelStyle = [Enum].Parse(GetType(CyreNo.CyreNo.PanelStyle), sArgs(0))
    Console.WriteLine("TabletPcOsInstalled " & objCyreNo.TabletPcOsInstalled())
    objCalendar.HighlightSelectedDay = True
    objCalendar.MonthTitleBackColor = Color.Navy
    objCalendar.MonthTitleForeColor = Color.White
  End Sub

  Private Sub objCalendar_Load(ByVal sender As Object, ByVal e As EventArgs) Handles objCalendar.Load
    ShowTodaysPicture()
  End Sub

  ''' <summary>
  ''' Places today's picture. DisplayImageForDate places nothing when today is not in the shown month.
  ''' </summary>
  Private Sub ShowTodaysPicture()
    objCalendar.DisplayImageForDate(Today, IO.Path.Combine(Application.StartupPath, "today.png"), "today", CylaTix.Calendar.enuImgPosition.Four, "Today's picture")
  End Sub

  Private Sub objCyreNo_PenEntryRecvd(ByVal oEntry As Object) Handles objCyreNo.PenEntryRecvd
    Console.WriteLine("PenEntryRecvd " & oEntry)
  End Sub

  Private Sub objCyreNo_FieldSelected(ByVal sFieldName As String) Handles objCyreNo.FieldSelected
    Console.WriteLine("FieldSelected " & sFieldName)
  End Sub

  Private Sub objCalendar_DateClicked(ByVal dtmDateClicked As Date) Handles objCalendar.DateClicked
    Console.WriteLine("DateClicked " & Format(dtmDateClicked, "yyyy-MM-dd"))
  End Sub

  Private Sub objCalendar_SelectedMonthChanged(ByVal dtmSelectedDate As Date) Handles objCalendar.SelectedMonthChanged
    Console.WriteLine("SelectedMonthChanged " & Format(dtmSelectedDate, "yyyy-MM-dd"))
    objCalendar.ClearAllImages()
    ShowTodaysPicture()
  End Sub

  Private Sub objCalendar_ImageClicked(ByVal dtmDateClicked As Date, ByVal sImageTag As String) Handles objCalendar.ImageClicked
    Console.WriteLine("ImageClicked " & Format(dtmDateClicked, "yyyy-MM-dd") & " " & sImageTag)
  End Sub
End Class
