' Holds the main window's working state: a scaler, axis settings, per-stage and per-throw numeric
' arrays, gas data, drawing pens and one instance of each secondary form, all created as field
' initializers when the form is constructed.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Dim _scaler As New ControlScaler

    Dim _axisSettings As New AxisSettings

    ''' <summary>
    ''' VB bounds are inclusive, so this holds MaxNumberOfStages + 1 values, indices 0 through
    ''' MaxNumberOfStages.
    ''' </summary>
    Dim _stageTorqueArray(SharedData.KernelControl.MaxNumberOfStages) As Single

    Dim _stageFlowArray(SharedData.KernelControl.MaxNumberOfStages) As Single

    ''' <summary>
    ''' Two columns per throw, indices 0 and 1.
    ''' </summary>
    Dim _pressureMatrix(SharedData.KernelControl.MaxNumberOfThrows, 1) As Single

    Dim _leftMargins(6) As Single
    Dim _gasKValues(6) As Single

    Dim _intermediatesForm As New IntermediatesForm
    Dim _curvePlotForm As New CurvePlotForm
    Dim _rodLoadsForm As New RodLoadsForm
    Dim _torqueEffortForm As New TorqueEffortForm
    Dim _volumesForm As New VolumesForm

    Dim _gasPropertiesForm As New GasPropertiesForm

    Dim _backColor As Color = Color.FromArgb(220, 236, 219)
    Dim _aga8LimitsForm As New Aga8LimitsForm

    ''' <summary>
    ''' 21 rows by 4 columns, since both bounds are inclusive.
    ''' </summary>
    Dim _gasCompositionMatrix(20, 3) As Single
    Dim _blowThruOffered(6) As Boolean

    Dim _cachedItems(11) As Object

    Dim _axisPen As New Pen(Brushes.Black, 2)
    Dim _gridPen As New Pen(Brushes.Gainsboro, -1)

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component list is released only on an explicit Dispose, not from finalization.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws, so base cleanup is never skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
