Imports System.Reflection

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows a control on a form, as the example hosts it, and acts on it as a user would.
''' </summary>
Module Hosting
  Function Show(Of T As Control)(ByVal ctl As T) As T
    Dim frm As New Form With {.ClientSize = ctl.Size}
    frm.Controls.Add(ctl)
    frm.Show()
    ctl.Refresh()
    Application.DoEvents()
    Return ctl
  End Function

  Sub Close(ByVal ctl As Control)
    ctl.FindForm().Dispose()
  End Sub

  Function Child(Of T As Control)(ByVal ctl As Control, ByVal sName As String) As T
    Return CType(ctl.Controls.Find(sName, True)(0), T)
  End Function

  ''' <summary>
  ''' Calls a control's protected On... method, as the window system does on a click or a touch.
  ''' </summary>
  Sub Raise(ByVal ctl As Control, ByVal sMethod As String, ByVal e As EventArgs)
    GetType(Control).GetMethod(sMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {e})
  End Sub

  ''' <summary>
  ''' Presses at the first point, moves through the others and releases at the last.
  ''' </summary>
  Sub Stroke(ByVal ctl As Control, ByVal eButton As MouseButtons, ParamArray ByVal objPoints() As Point)
    Dim sMethod As String = "OnMouseDown"
    For i As Integer = 0 To objPoints.Length - 1
      If i = objPoints.Length - 1 Then sMethod = "OnMouseUp"
      Raise(ctl, sMethod, New MouseEventArgs(eButton, 1, objPoints(i).X, objPoints(i).Y, 0))
      sMethod = "OnMouseMove"
    Next
  End Sub
End Module
