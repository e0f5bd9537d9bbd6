Partial Public Class RodLoadsForm

  ''' <summary>
  ''' Switches the open screen to its pin-reversal mode, as a click on that radio button does (the
  ''' main window's Plots > Pin reversals). Nothing changes when the mode is not offered.
  ''' </summary>
  Friend Sub ShowPinReversals()
    If radioPinRev.Enabled And Not radioPinRev.Checked Then
      radioPinRev.Checked = True
      radioPinRev_MouseClick(radioPinRev, Nothing)
    End If
  End Sub

End Class
