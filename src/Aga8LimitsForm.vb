''' <summary>
''' Shows the gas composition ranges (mole percent) inside which the AGA-8 method applies.
''' </summary>
Public Class Aga8LimitsForm

    Public Sub New()
        InitializeComponent()
        For Each limit As String() In New String()() { _
                New String() {"Methane", "45.0", "100.0"}, New String() {"Nitrogen", "0", "50.0"}, _
                New String() {"Carbon Dioxide", "0", "30.0"}, New String() {"Ethane", "0", "10.0"}, _
                New String() {"Propane", "0", "4.0"}, New String() {"Water", "0", "0.05"}, _
                New String() {"Hydrogen Sulfide", "0", "0.02"}, New String() {"Hydrogen", "0", "10.0"}, _
                New String() {"Carbon Monoxide", "0", "3.0"}, New String() {"Oxygen", "0", "0"}, _
                New String() {"Butanes", "0", "1.0"}, New String() {"Pentanes", "0", "0.3"}, _
                New String() {"Hexanes Plus", "0", "0.2"}, New String() {"Helium", "0", "0.2"}, _
                New String() {"Argon", "0", "0"}}
            gridLimits.Rows.Add(limit)
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Hide()
    End Sub
End Class
