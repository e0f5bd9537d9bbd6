''' <summary>
''' Axis settings of the main window's curve plots. The main window only creates it.
''' </summary>
Public Class AxisSettings
End Class
