' Stand-in for the Tablet PC ink platform (Microsoft.Ink), a part of Windows that no package
' registry serves. It holds only the members that CyreNo calls. The mouse stands in for the pen,
' its right button for the pen's eraser end, and a reader of each stroke's shape for the
' handwriting and gesture recognisers.

Public Enum CollectionMode
  InkOnly = 0
  InkAndGesture = 2
End Enum

Public Enum ApplicationGesture
  Check
  ChevronLeft
End Enum

Public Class DrawingAttributes
  ''' <summary>
  ''' In ink space units (HIMETRIC, 0.01 mm).
  ''' </summary>
  Public Property Width As Single = 53
End Class

Public Class Cursor
  ''' <summary>
  ''' True for the pen's eraser end.
  ''' </summary>
  Public ReadOnly Property Inverted As Boolean

  Friend Sub New(ByVal blnInverted As Boolean)
    Inverted = blnInverted
  End Sub
End Class

Public Class Stroke
  Friend ReadOnly Points As List(Of Point)

  Friend Sub New(ByVal objPoints As List(Of Point))
    Points = objPoints
  End Sub

  ''' <summary>
  ''' The character read from the stroke's shape: "0" when it ends near where it began, "v" for a
  ''' tick, "<" for a chevron, "1" when at least twice as tall as wide, "-" when at least twice as
  ''' wide as tall, and "?" for any other. Lengths count only when they reach a quarter of the
  ''' stroke's larger side, so a wobble does not change the reading.
  ''' </summary>
  Friend Function Shape() As String
    Dim objFirst As Point = Points(0)
    Dim objLast As Point = Points(Points.Count - 1)
    Dim intLowest As Integer = 0
    Dim intLeftmost As Integer = 0
    For i As Integer = 1 To Points.Count - 1
      If Points(i).Y > Points(intLowest).Y Then intLowest = i
      If Points(i).X < Points(intLeftmost).X Then intLeftmost = i
    Next
    Dim intWidth As Integer = Points.Max(Function(p) p.X) - Points(intLeftmost).X
    Dim intHeight As Integer = Points(intLowest).Y - Points.Min(Function(p) p.Y)
    Dim dblMargin As Double = Math.Max(intWidth, intHeight) / 4
    Dim objLowest As Point = Points(intLowest)
    Dim objLeftmost As Point = Points(intLeftmost)

    If Math.Sqrt((objLast.X - objFirst.X) ^ 2 + (objLast.Y - objFirst.Y) ^ 2) <= dblMargin Then Return "0"
    If intLowest > 0 AndAlso intLowest < Points.Count - 1 AndAlso objLowest.Y - objFirst.Y >= dblMargin _
      AndAlso objLast.Y < objFirst.Y AndAlso objLowest.X > Math.Min(objFirst.X, objLast.X) _
      AndAlso objLowest.X < Math.Max(objFirst.X, objLast.X) Then Return "v"
    If intLeftmost > 0 AndAlso intLeftmost < Points.Count - 1 AndAlso objFirst.X - objLeftmost.X >= dblMargin _
      AndAlso objLast.X - objLeftmost.X >= dblMargin AndAlso objLeftmost.Y > Math.Min(objFirst.Y, objLast.Y) _
      AndAlso objLeftmost.Y < Math.Max(objFirst.Y, objLast.Y) Then Return "<"
    If intHeight >= 2 * intWidth Then Return "1"
    If intWidth >= 2 * intHeight Then Return "-"
    Return "?"
  End Function
End Class

Public Class Strokes
  Inherits System.Collections.ObjectModel.Collection(Of Stroke)

  ''' <summary>
  ''' The recognised text: one character per stroke, in the order written.
  ''' </summary>
  Public Overrides Function ToString() As String
    Return String.Concat(Me.Select(Function(s) s.Shape()))
  End Function
End Class

Public Class Ink
  Public ReadOnly Property Strokes As New Strokes

  Public Sub DeleteStroke(ByVal objStroke As Stroke)
    Strokes.Remove(objStroke)
  End Sub

  Public Sub DeleteStrokes(ByVal objStrokes As Strokes)
    For Each objStroke As Stroke In objStrokes.ToList()
      Strokes.Remove(objStroke)
    Next
  End Sub
End Class

Public Class Recognizers
  ''' <summary>
  ''' The one recogniser is the shape reader of Stroke.
  ''' </summary>
  Public ReadOnly Property Count As Integer = 1
End Class

Public Class Gesture
  Public ReadOnly Property Id As ApplicationGesture

  Friend Sub New(ByVal eId As ApplicationGesture)
    Id = eId
  End Sub
End Class

Public Class InkCollectorStrokeEventArgs
  Inherits EventArgs

  Public ReadOnly Property Cursor As Cursor
  Public ReadOnly Property Stroke As Stroke

  Friend Sub New(ByVal objCursor As Cursor, ByVal objStroke As Stroke)
    Cursor = objCursor
    Stroke = objStroke
  End Sub
End Class

Public Class InkCollectorGestureEventArgs
  Inherits EventArgs

  Public ReadOnly Property Gestures As Gesture()

  Friend Sub New(ByVal eId As ApplicationGesture)
    Gestures = {New Gesture(eId)}
  End Sub
End Class

''' <summary>
''' Collects the mouse over the window whose handle it is given while Enabled: a press starts a
''' stroke, the release adds it to Ink and raises Stroke, then Gesture when the stroke's shape is
''' an enabled gesture and CollectionMode is InkAndGesture. The ink is drawn on that window.
''' </summary>
Public Class InkCollector
  Private WithEvents objWindow As Control
  Private objGestures As New List(Of ApplicationGesture)
  ''' <summary>
  ''' The points of the stroke being drawn; Nothing while the pen is up.
  ''' </summary>
  Private objPoints As List(Of Point)
  Private blnInverted As Boolean

  Public Event Stroke(ByVal sender As Object, ByVal e As InkCollectorStrokeEventArgs)
  Public Event Gesture(ByVal sender As Object, ByVal e As InkCollectorGestureEventArgs)

  Public ReadOnly Property DefaultDrawingAttributes As New DrawingAttributes
  Public Property CollectionMode As CollectionMode
  Public Property Enabled As Boolean
  Public ReadOnly Property Ink As New Ink

  Public Sub New(ByVal hWnd As IntPtr)
    objWindow = Control.FromHandle(hWnd)
  End Sub

  Public ReadOnly Property CollectingInk As Boolean
    Get
      Return objPoints IsNot Nothing
    End Get
  End Property

  Public Sub SetGestureStatus(ByVal eGesture As ApplicationGesture, ByVal blnListen As Boolean)
    objGestures.Remove(eGesture)
    If blnListen Then objGestures.Add(eGesture)
  End Sub

  Private Sub objWindow_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles objWindow.MouseDown
    If Not Enabled Then Exit Sub
    objPoints = New List(Of Point) From {e.Location}
    blnInverted = (e.Button = MouseButtons.Right)
  End Sub

  Private Sub objWindow_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles objWindow.MouseMove
    If objPoints Is Nothing Then Exit Sub
    objPoints.Add(e.Location)
    objWindow.Invalidate()
  End Sub

  Private Sub objWindow_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles objWindow.MouseUp
    If objPoints Is Nothing Then Exit Sub
    objPoints.Add(e.Location)
    Dim objStroke As New Global.Microsoft.Ink.Stroke(objPoints)
    objPoints = Nothing
    Ink.Strokes.Add(objStroke)
    objWindow.Invalidate()
    RaiseEvent Stroke(Me, New InkCollectorStrokeEventArgs(New Cursor(blnInverted), objStroke))

    If blnInverted OrElse CollectionMode <> CollectionMode.InkAndGesture Then Exit Sub
    Dim eGesture As ApplicationGesture
    Select Case objStroke.Shape()
      Case "v" : eGesture = ApplicationGesture.Check
      Case "<" : eGesture = ApplicationGesture.ChevronLeft
      Case Else : Exit Sub
    End Select
    If objGestures.Contains(eGesture) Then RaiseEvent Gesture(Me, New InkCollectorGestureEventArgs(eGesture))
  End Sub

  Private Sub objWindow_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles objWindow.Paint
    ' The width is in ink space units of 0.01 mm, drawn at the screen's resolution.
    Using objPen As New Pen(Color.Black, DefaultDrawingAttributes.Width * e.Graphics.DpiX / 2540)
      objPen.StartCap = Drawing2D.LineCap.Round
      objPen.EndCap = Drawing2D.LineCap.Round
      objPen.LineJoin = Drawing2D.LineJoin.Round
      For Each objStroke As Global.Microsoft.Ink.Stroke In Ink.Strokes
        e.Graphics.DrawLines(objPen, objStroke.Points.ToArray())
      Next
      If objPoints IsNot Nothing AndAlso objPoints.Count > 1 Then e.Graphics.DrawLines(objPen, objPoints.ToArray())
    End Using
  End Sub
End Class
