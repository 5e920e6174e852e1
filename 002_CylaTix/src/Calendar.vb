''' <summary>
''' A fixed grid of 42 day labels (lblDay0 to lblDay41, seven per row from Sunday) is filled for the
''' month of dtmSelectedDate. Picture boxes are laid over the day cells, and clicks on days, arrows
''' and pictures are turned into events.
''' </summary>
Public Class Calendar
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Pixel offsets from the top of a day cell. Positions Three and Four use ThreeAndFourTop and
    ''' positions One and Two use OneAndTwoTop. They are read on each DisplayImageForDate call, so
    ''' changes affect only images added afterwards.
    ''' </summary>
    Public ThreeAndFourTop As Integer = 14
    Public OneAndTwoTop As Integer = 39
    ''' <summary>
    ''' Decides which month DrawCalendar shows, using its year and month only. A day click replaces
    ''' its day, and the arrows move it by whole months.
    ''' </summary>
    Public dtmSelectedDate As Date

    ''' <summary>
    ''' When False, a day click still resets the colours and re-marks today, but leaves the clicked
    ''' cell unhighlighted.
    ''' </summary>
    Private mblnHighlightSelectedDay As Boolean = False
    ''' <summary>
    ''' The collections are keyed by control name, so code can fetch a cell directly with
    ''' Item("lblDay" &amp; n). objImgLabels holds only the picture boxes added since the last
    ''' ClearAllImages.
    ''' </summary>
    Private objDowLabels As New Microsoft.VisualBasic.Collection
    Private objDayLabels As New Microsoft.VisualBasic.Collection
    Private objImgLabels As New Microsoft.VisualBasic.Collection
    ''' <summary>
    ''' Shows each picture's sToolTipText while the pointer hovers over it.
    ''' </summary>
    Private objToolTip As New System.Windows.Forms.ToolTip

    Public Event ImageClicked(ByVal dtmDateClicked As Date, ByVal sImageTag As String)
    Public Event DateClicked(ByVal dtmDateClicked As Date)
    Public Event SelectedMonthChanged(ByVal dtmSelectedDate As Date)

    ''' <summary>
    ''' Each value is added directly to the cell's Left. One and Three sit 10 and 11 pixels in, Two
    ''' and Four sit 40 and 41 pixels in, and the top offset picks the row.
    ''' </summary>
    Public Enum enuImgPosition
        One = 10
        Two = 40
        Three = 11
        Four = 41
    End Enum

    ''' <summary>
    ''' True once any picture has been registered, until ClearAllImages empties the collection; it
    ''' does not inspect on-screen visibility. Every Catch in this class rethrows a new Exception
    ''' with the same message and the original as InnerException.
    ''' </summary>
    Public ReadOnly Property AnyImagesVisible() As Boolean
        Get
            Try
                If Me.objImgLabels.Count > 0 Then
                    Return True
                End If

                Return False
            Catch ex As Exception
                Throw New Exception(ex.Message, ex)
            End Try
        End Get

    End Property

    Public Property HighlightSelectedDay() As Boolean
        Get
            Return Me.mblnHighlightSelectedDay
        End Get
        Set(ByVal Value As Boolean)
            Me.mblnHighlightSelectedDay = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter colours all three header labels, but the getter reads only lblMonthYear.
    ''' </summary>
    Public Property MonthTitleBackColor() As System.Drawing.Color
        Get
            Return Me.lblMonthYear.BackColor
        End Get

        Set(ByVal Value As System.Drawing.Color)
            Me.lblMonthYear.BackColor = Value
            Me.lblMonthNext.BackColor = Value
            Me.lblMonthPrev.BackColor = Value
        End Set
    End Property

    Public Property MonthTitleForeColor() As System.Drawing.Color
        Get
            Return Me.lblMonthYear.ForeColor
        End Get

        Set(ByVal Value As System.Drawing.Color)
            Me.lblMonthYear.ForeColor = Value
            Me.lblMonthNext.ForeColor = Value
            Me.lblMonthPrev.ForeColor = Value
        End Set
    End Property

    Private Sub Calendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ctl As Control

        Try
            ' Now carries the time of day. A later day click rebuilds the date with DateSerial,
            ' which drops the time.
            dtmSelectedDate = Now
            Me.lblMonthNext.Cursor = Cursors.Hand
            Me.lblMonthPrev.Cursor = Cursors.Hand

            ' Each pass keeps only the controls whose names begin with the given prefix. The name
            ' becomes the collection key, so the lookups in the click and draw code depend on
            ' these designer names.
            For Each ctl In Me.Controls
                If Strings.Left(ctl.Name, 6) = "lblDow" Then
                    Me.objDowLabels.Add(ctl, ctl.Name)
                End If
            Next

            For Each ctl In Me.Controls
                If Strings.Left(ctl.Name, 6) = "lblDay" Then
                    Me.objDayLabels.Add(ctl, ctl.Name)
                End If
            Next

            For Each ctl In Me.Controls
                If Strings.Left(ctl.Name, 3) = "img" Then
                    Me.objImgLabels.Add(ctl, ctl.Name)
                End If
            Next


            ' The first draw must come after objDayLabels is filled, because DrawCalendar looks
            ' cells up by key.
            DrawCalendar()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    ''' <summary>
    ''' All 42 day cells share this handler, and sender identifies the clicked one by its Name.
    ''' </summary>
    Private Sub lblDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDay0.Click, lblDay1.Click, lblDay2.Click, lblDay3.Click, lblDay4.Click, lblDay5.Click, lblDay6.Click, lblDay7.Click, lblDay8.Click, lblDay9.Click, lblDay10.Click, lblDay11.Click, lblDay12.Click, lblDay13.Click, lblDay14.Click, lblDay15.Click, lblDay16.Click, lblDay17.Click, lblDay18.Click, lblDay19.Click, lblDay20.Click, lblDay21.Click, lblDay22.Click, lblDay23.Click, lblDay24.Click, lblDay25.Click, lblDay26.Click, lblDay27.Click, lblDay28.Click, lblDay29.Click, lblDay30.Click, lblDay31.Click, lblDay32.Click, lblDay33.Click, lblDay34.Click, lblDay35.Click, lblDay36.Click, lblDay37.Click, lblDay38.Click, lblDay39.Click, lblDay40.Click, lblDay41.Click
        Dim obj As System.Windows.Forms.Label
        Dim objDay As Object

        Try
            For Each obj In Me.objDayLabels
                With obj
                    .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
                    .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
                    ' Hidden cells hold "00" and are skipped. For a shown cell, text such as "5"
                    ' is joined with the title, for example "March 2024", and parsed as a date, so
                    ' today is found again after the reset.
                    If obj.Text <> "00" AndAlso Format(CDate(obj.Text & " " & Me.lblMonthYear.Text), "MM dd yyyy") = Format(Now, "MM dd yyyy") Then
                        .BackColor = Color.Azure
                        .ForeColor = Color.Black
                    End If
                End With
            Next obj

            If Me.mblnHighlightSelectedDay = True Then
                objDay = Me.objDayLabels.Item(sender.Name)

                With objDay
                    .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Highlight)
                    .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.HighlightText)
                End With
            End If

            ' The year and month are kept and the day comes from the cell text. For example,
            ' clicking the cell reading 17 while 3 March is selected gives 17 March.
            dtmSelectedDate = DateSerial(Year(dtmSelectedDate), Month(dtmSelectedDate), CInt(Me.objDayLabels.Item(sender.Name).Text))
            RaiseEvent DateClicked(dtmSelectedDate)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    Private Sub lblMonthNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMonthNext.Click
        Try

            ' DateAdd clamps the day to the length of the target month, so 31 January becomes the
            ' last day of February. The redraw happens before the event, so handlers see the new
            ' grid.
            dtmSelectedDate = DateAdd(DateInterval.Month, 1, dtmSelectedDate)
            DrawCalendar()
            RaiseEvent SelectedMonthChanged(dtmSelectedDate)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    Private Sub lblMonthPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMonthPrev.Click
        Try

            dtmSelectedDate = DateAdd(DateInterval.Month, -1, dtmSelectedDate)
            DrawCalendar()
            RaiseEvent SelectedMonthChanged(dtmSelectedDate)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    Private Sub img_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dtmDate As Date

            ' The Tag is written by DisplayImageForDate as "date,tag". Index 0 is parsed back to a
            ' Date, and index 1 is the caller's tag up to any further comma.
            dtmDate = CDate(GetValueFromDelimitedString(CStr(sender.Tag), ",", 0))

            RaiseEvent ImageClicked(dtmDate, GetValueFromDelimitedString(CStr(sender.Tag), ",", 1))

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    Private Function DrawCalendar()
        Dim objDay As Object

        Dim lngFirstWeekDayInMonth As Integer
        Dim lngLastWeekDayInMonth As Integer
        Dim lngDayInMonth As Integer
        Dim lblDay As System.Windows.Forms.Label

        Try
            ' The title text is also the month-and-year half of the date strings that are parsed
            ' when today is detected.
            Me.lblMonthYear.Text = Format(dtmSelectedDate, "MMMM yyyy")

            ' Every cell is reset to hidden with the text "00" first, so cells left over from a
            ' longer or differently aligned month do not stay visible.
            For Each lblDay In Me.objDayLabels
                With lblDay
                    .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
                    .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.WindowText)
                    .Visible = False
                    .Text = "00"
                    .Cursor = Cursors.Hand
                End With
            Next

            '	Calculate the first day of the month
            lngFirstWeekDayInMonth = DatePart(DateInterval.Weekday, DateSerial(Year(dtmSelectedDate), Month(dtmSelectedDate), 1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - 1

            '	Calculate the last day of month
            lngLastWeekDayInMonth = lngFirstWeekDayInMonth + DatePart(DateInterval.Day, DateSerial(Year(dtmSelectedDate), Month(dtmSelectedDate) + 1, 0), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - 1

            lngDayInMonth = 1
            ' Example: a 30-day month whose 1st is a Wednesday. The weekday is 4 with Sunday as
            ' the first day, so the start is 3, and DateSerial with day 0 of the next month gives
            ' 30 days. The loop therefore fills lblDay3 through lblDay32. The largest reach, a
            ' 31-day month starting on Saturday, ends at lblDay36.
            For i As Integer = lngFirstWeekDayInMonth To lngLastWeekDayInMonth
                objDay = Me.objDayLabels.Item("lblDay" & CStr(i))
                With objDay
                    .Text = lngDayInMonth
                    ' Today gets the same Azure colour that lblDay_Click restores.
                    If Format(CDate(CStr(lngDayInMonth) & " " & Me.lblMonthYear.Text), "MM dd yyyy") = Format(Now, "MM dd yyyy") Then
                        .BackColor = Color.Azure
                        .ForeColor = Color.Black
                    End If
                    .Visible = True
                End With
                lngDayInMonth += 1
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Call this method to show an image on a specific date on the calendar.  Images will show up to a maximum of four per day.
    ''' </summary>
    ''' <param name="dtmDate">The date which you would like the image to appear.</param>
    ''' <param name="sImageFullPath">The full path of the image file on disk ie. C:\myProject\Image.bmp.</param>
    ''' <param name="sImageTag">Defined by the developer.  This could be a number or a string.  You will receive this value when the image is clciked.</param>
    ''' <param name="eImagePosition">When calling this method you can pass 4 different enumerated values to control the position of the image on the day.</param>
    ''' <param name="sToolTipText">The default tool tip that will appear when the user hovers the mouse pointer over an image.</param>
    ''' <returns>Returns True when the image is displayed on the calendar control.  False is returned when the date is not in the displayed month.</returns>
    ''' <remarks>This is to be used in conjunction with the ClearAllImages() method.</remarks>
    Public Function DisplayImageForDate(ByVal dtmDate As Date, ByVal sImageFullPath As String, ByVal sImageTag As String, ByVal eImagePosition As enuImgPosition, Optional ByVal sToolTipText As String = "") As Boolean
        Dim lblDay As System.Windows.Forms.Label
        Dim lngDayNum As Integer
        Dim pic As System.Windows.Forms.PictureBox
        Dim lngLeft As Long
        Dim lngTop As Long

        Try
            ' Only dates in the displayed month and year are placed. Anything else returns False
            ' and nothing is added.
            If DatePart("m", dtmDate) <> DatePart("m", dtmSelectedDate) OrElse Year(dtmDate) <> Year(dtmSelectedDate) Then Return False

            lngDayNum = DatePart("d", dtmDate)

            ' Cells outside the month read "00", which converts to 0 and never matches a day from
            ' 1 to 31. The loop variable is left pointing at the matching cell.
            For Each lblDay In Me.objDayLabels
                If CInt(lblDay.Text) = lngDayNum Then Exit For
            Next

            ' Example: position Four on lblDay8, whose Left is 72 and Top is 120. That gives Left
            ' 72 + 41 = 113 and Top 120 + 14 = 134 with the default ThreeAndFourTop.
            lngLeft = lblDay.Left + eImagePosition
            If eImagePosition = enuImgPosition.Three Or eImagePosition = enuImgPosition.Four Then
                lngTop = lblDay.Top + Me.ThreeAndFourTop
            Else
                lngTop = lblDay.Top + Me.OneAndTwoTop
            End If

            pic = New System.Windows.Forms.PictureBox

            With pic
                ' The name takes the "img" prefix so that Calendar_Load and ClearAllImages
                ' recognise it. The count suffix is also the collection key.
                .Name = "img" & CStr(Me.objImgLabels.Count)
                ' Image.FromFile throws if the path cannot be loaded, and that exception is
                ' wrapped by the Catch below.
                .Image = Image.FromFile(sImageFullPath)
                .Tag = CStr(dtmDate) & "," & sImageTag
                .Left = lngLeft
                .Top = lngTop
                .Cursor = Cursors.Hand
                .Text = sToolTipText
                objToolTip.SetToolTip(pic, sToolTipText)
                ' The four positions step 30 across and 25 down, so four pictures fit on one day.
                .Size = New System.Drawing.Size(30, 25)
                .SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
                .Visible = True
            End With

            Me.Controls.Add(pic)
            pic.BringToFront()
            ' The handler is attached by hand because these boxes are created at run time and are
            ' not WithEvents fields.
            AddHandler pic.Click, AddressOf img_Click
            Me.objImgLabels.Add(pic, pic.Name)

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function


    ''' <summary>
    ''' Clears all the images from the calendar control
    ''' </summary>
    ''' <remarks>
    ''' This is to be used in conjunction with the DisplayImageForDate() method.
    ''' </remarks>
    Public Sub ClearAllImages()
        Dim j As Integer
        Dim ctl As Control

        Try
            ' Removing index 1 once for each original item empties the collection, since later
            ' items shift down after each removal.
            For i As Integer = 1 To objImgLabels.Count
                objImgLabels.Remove(1)
            Next

            ' The sweep over Me.Controls runs six times. Each pass walks a copy of the collection
            ' and removes and disposes, with its picture, every control whose name starts with
            ' "img", which covers the boxes created by DisplayImageForDate.
            For j = 1 To 6

                For Each ctl In New ArrayList(Me.Controls)
                    If Not ctl Is Nothing AndAlso Strings.Left(ctl.Name, 3) = "img" Then
                        Me.Controls.Remove(ctl)
                        CType(ctl, PictureBox).Image.Dispose()
                        ctl.Dispose()
                        ctl = Nothing
                    End If
                Next
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub


    'Call this method to retrieve a value from a delimited string that was set to the PictureBox's Tag property when you called the DisplayImageForDate() method. 
    'This will be typically used when an image is clicked and you need process 
    'your business rules.
    Public Function GetValueFromDelimitedString(ByVal sDelimitedString As String, ByVal sDelimiterChar As String, ByVal lValuePosition As Long) As String
        ' Split is zero-based, so position 0 is the text before the first delimiter. A position
        ' beyond the number of pieces throws.
        Return Split(sDelimitedString, sDelimiterChar)(lValuePosition)
    End Function

End Class
