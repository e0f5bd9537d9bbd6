''' <summary>
''' Dialog that writes the chosen raw-data options into the RodLoadsForm held in _options, setting
''' its _openRawDataDialog flag to True on OK and False on Cancel.
''' </summary>
Public Class RawDataOptionsForm2

    ''' <summary>
    ''' The caller must assign this before either button is clicked, since both handlers write
    ''' through it.
    ''' </summary>
    Public _options As RodLoadsForm

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        _options._openRawDataDialog = False
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' If none of these four radios is checked, _dataSelection keeps its previous value.
        If (radioCombined.Checked) Then
            _options._dataSelection = 0
        ElseIf (radioGasForces.Checked) Then
            _options._dataSelection = 1
        ElseIf (radioInertiaForces.Checked) Then
            _options._dataSelection = 2
        ElseIf (radioAll.Checked) Then
            _options._dataSelection = 3
        End If

        If (radio1Deg.Checked) Then
            _options._angleStepMode = 0
        ElseIf (radio5Deg.Checked) Then
            _options._angleStepMode = 1
        Else
            _options._angleStepMode = 2
        End If

        _options._includeHeader = chkIncHeader.Checked
        _options._openRawDataDialog = True
        Me.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
