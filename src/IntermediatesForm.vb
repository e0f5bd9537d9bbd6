Public Class IntermediatesForm

#Region " Variable declarations "

  'The calling Form's MatrixSelection:
  Public PendingValue As Integer

#End Region

  Private Sub IntermediatesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    'Set the Grid Properties:
    SharedData.SetDoubleBuffered(gridIntermediates, True)

    'Left-justify Column2 Header:
    gridIntermediates.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft

    'Set up the column widths now:
    With gridIntermediates
      ' Fractions total 0.97, so at the designed 929-pixel width the columns use about 901 pixels;
      ' keep the sum under 1 to avoid horizontal scrolling.
      .Columns(0).Width = CInt(.Width * 0.04) 'ID #
      .Columns(1).Width = CInt(.Width * 0.1) 'Frame
      .Columns(2).Width = CInt(.Width * 0.05) 'Stroke
      .Columns(3).Width = CInt(.Width * 0.05) 'rRPM
      .Columns(4).Width = CInt(.Width * 0.05) 'Throws
      .Columns(5).Width = CInt(.Width * 0.15) 'Layout
      .Columns(6).Width = CInt(.Width * 0.09) 'Stage 1 Bore
      .Columns(7).Width = CInt(.Width * 0.09) 'Stage 2 Bore
      .Columns(8).Width = CInt(.Width * 0.09) 'Stage 3 Bore
      .Columns(9).Width = CInt(.Width * 0.09) 'Stage 4 Bore
      .Columns(10).Width = CInt(.Width * 0.09) 'Stage 5 Bore
      .Columns(11).Width = CInt(.Width * 0.08) 'Stage 6 Bore

      ' Adds 501 blank rows up front; users cannot add rows, so these are the only rows the grid
      ' has.
      .Rows.Add(501)

    End With

  End Sub

  Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

    Me.Close()

  End Sub

End Class
