' Fills the clearance form for one throw, chosen by RecordIndex, from the project's cylinder
' record and from the database. Stage, clearance, spacer, valve and distance-piece settings are
' copied into _currentCylinder. The method then queries the frame rod diameter and the head-end
' cylinder, and also the crank-end cylinder when ActiveValve is above zero, before loading valve
' options for both ends. _isLoading is True while controls are filled, and the slider handlers are
' attached only afterwards, so setting the starting clearance values does not reach
' OnClearanceUnitsChangedA.
Partial Public Class CylinderClearanceForm
    Inherits System.Windows.Forms.Form

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dsCylData As New System.Data.DataSet
        Dim dsFrameData As New System.Data.DataSet
        Dim dsServiceName As New System.Data.DataSet
        Dim strSQL As String

        ucHECylBore.DisplayUnit = SharedData.InputLengthUnit
        ucCylHEMAWP.DisplayUnit = SharedData.InputPressureUnit
        ucCylTailRodDiam.DisplayUnit = SharedData.InputLengthUnit
        ucCECylBore.DisplayUnit = SharedData.InputLengthUnit
        ucCylCEMAWP.DisplayUnit = SharedData.InputPressureUnit
        ucRodDiam.DisplayUnit = SharedData.InputLengthUnit

        _isLoading = True

        With _currentCylinder

            ' Only these fields are copied from the project record; any other member of
            ' _currentCylinder keeps whatever it already held.
            .HeStage = SharedData.Project.Cylinders(RecordIndex).HeStage
            .CeStage = SharedData.Project.Cylinders(RecordIndex).CeStage
            .HeClearanceAdjust = SharedData.Project.Cylinders(RecordIndex).HeClearanceAdjust
            .CeClearanceAdjust = SharedData.Project.Cylinders(RecordIndex).CeClearanceAdjust
            .CeSpacerCount = SharedData.Project.Cylinders(RecordIndex).CeSpacerCount
            .HePdValveId = SharedData.Project.Cylinders(RecordIndex).HePdValveId
            .HePsValveId = SharedData.Project.Cylinders(RecordIndex).HePsValveId
            .CePdValveId = SharedData.Project.Cylinders(RecordIndex).CePdValveId
            .CePsValveId = SharedData.Project.Cylinders(RecordIndex).CePsValveId
            .HeSpacerSize = SharedData.Project.Cylinders(RecordIndex).HeSpacerSize
            .HeSpacerCount = SharedData.Project.Cylinders(RecordIndex).HeSpacerCount
            .DistancePieceType = SharedData.Project.Cylinders(RecordIndex).DistancePieceType

            lblThrow.Text = "Throw " & RecordIndex

            Dim ceStage As Integer
            Dim heStage As Integer = SharedData.Project.Cylinders(RecordIndex).HeStage
            ' A stage outside 1..MaxNumberOfStages falls back to stage 1, and the combo index is
            ' the stage minus one: stage 3 selects index 2, and stage 0 selects index 0.
            If heStage < 1 Or heStage > SharedData.KernelControl.MaxNumberOfStages Then
                heStage = 1
            End If
            cmbCylHEStage.SelectedIndex = heStage - 1

            ceStage = SharedData.Project.Cylinders(RecordIndex).CeStage
            If ceStage < 1 Or ceStage > SharedData.KernelControl.MaxNumberOfStages Then
                ceStage = 1
            End If
            cmbCylCEStage.SelectedIndex = ceStage - 1
            ' The crank-end stage stays locked unless the throw has a separate crank-end cylinder,
            ' which re-enables it further down.
            cmbCylCEStage.Enabled = False

            strSQL = "SELECT Frames.RodDiam FROM Frames WHERE Frames.FrameID = ?"
            Dim da1 As New System.Data.OleDb.OleDbDataAdapter(strSQL, SharedData.Database)
            da1.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)
            da1.Fill(dsCylData, "Results")
            ' Rows(0) expects the frame id to match a row; with no match, indexing the empty table
            ' raises an exception.
            ucRodDiam.ReturnValue = CSng(dsCylData.Tables("Results").Rows(0).Item(0))

            Dim HeID As Integer = SharedData.Project.Cylinders(RecordIndex).HeCylinderId
            Dim CeID As Integer = SharedData.Project.Cylinders(RecordIndex).CeCylinderId
            strSQL = "SELECT Cylinders.Cylinder_ID, Cylinders.Design, Cylinders.Material, Cylinders.[Bore Inch], Cylinders.[MAWP PSIG], Cylinders.[Tail Rod Diameter (in)], Cylinders.Service FROM Cylinders WHERE Cylinders.Cylinder_ID = ?"
            Dim da2 As New System.Data.OleDb.OleDbDataAdapter(strSQL, SharedData.Database)
            da2.SelectCommand.Parameters.AddWithValue("@CylinderID", HeID)
            ' Clearing first makes Fill build a new "Results" table for this query instead of
            ' adding to the frame table, so Rows(0) is the cylinder row.
            dsCylData.Tables.Clear()
            da2.Fill(dsCylData, "Results")
            CylIdLabel.Text = dsCylData.Tables("Results").Rows(0).Item(0)
            lblCylDesign.Text = dsCylData.Tables("Results").Rows(0).Item(1)
            lblCylMaterial.Text = dsCylData.Tables("Results").Rows(0).Item(2)
            ' Bore and MAWP come from SharedData helpers keyed by throw and cylinder id, not from
            ' the Bore Inch and MAWP PSIG columns selected here; tail rod diameter is taken from
            ' column 5.
            ucHECylBore.ReturnValue = SharedData.GetBore(RecordIndex, HeID)
            ucCylHEMAWP.ReturnValue = CSng(SharedData.GetMawp(RecordIndex, HeID))
            ucCylTailRodDiam.ReturnValue = CSng(dsCylData.Tables("Results").Rows(0).Item(5))

            lblService.Text = dsCylData.Tables("Results").Rows(0).Item(6)

            ' Both flags are read from controls on the performance form. Sour gas shows YES
            ' whenever any entry other than the first is chosen.
            If AppInfo.Analysis.PerformanceData.chkIsLubed.Checked Then
                lblLubed.Text = "YES"
            Else
                lblLubed.Text = "NO"
            End If

            If AppInfo.Analysis.PerformanceData.cmbStdApplied.SelectedIndex > 0 Then
                lblSourGas.Text = "YES"
            Else
                lblSourGas.Text = "NO"
            End If


            ' A positive ActiveValve means the crank end has its own cylinder, so labels show
            ' head-end and crank-end values joined by "/", for example an id label of "A/B
            ' Steeple". Otherwise the crank-end inputs mirror the head-end ones.
            If SharedData.Project.Cylinders(RecordIndex).ActiveValve > 0 Then
                cmbCylCEStage.Enabled = True
                strSQL = "SELECT Cylinders.Cylinder_ID, Cylinders.Design, Cylinders.[Tail Rod Diameter (in)], Cylinders.Material, Cylinders.[Bore Inch], Cylinders.[MAWP PSIG] FROM Cylinders WHERE Cylinders.Cylinder_ID = ?"
                Dim da4 As New System.Data.OleDb.OleDbDataAdapter(strSQL, SharedData.Database)
                da4.SelectCommand.Parameters.AddWithValue("@CylinderID", CeID)
                dsCylData.Tables.Clear()
                da4.Fill(dsCylData, "Results")
                CylIdLabel.Text = CylIdLabel.Text & "/" & dsCylData.Tables("Results").Rows(0).Item(0) & " Steeple"
                lblCylDesign.Text = lblCylDesign.Text & "/" & dsCylData.Tables("Results").Rows(0).Item(1)

                ' In this query Material is column 3, not 2 as in the head-end query.
                lblCylMaterial.Text = lblCylMaterial.Text & "/" & dsCylData.Tables("Results").Rows(0).Item(3)

                ucCECylBore.ReturnValue = SharedData.GetBore(RecordIndex, CeID)
                ucCylCEMAWP.ReturnValue = CSng(SharedData.GetMawp(RecordIndex, CeID))
            Else
                CylIdLabel.Text = CylIdLabel.Text & " Double Acting"
                ucCECylBore.ReturnValue = ucHECylBore.ReturnValue
                ucCylCEMAWP.ReturnValue = ucCylHEMAWP.ReturnValue
            End If

            'load valves
            LoadCylinderOptions(0, HeID)
            ' 0 loads head-end options and 1 loads crank-end options; CeID is passed even for a
            ' double-acting throw.
            LoadCylinderOptions(1, CeID)

            ' If any of the four valve combos ends with no selection, the user is told and Accept
            ' is disabled, but the form stays open.
            Dim bSuccess As Integer = 1

            If cmbCEPdValve.SelectedIndex < 0 Then bSuccess = -1
            If cmbCEPsValve.SelectedIndex < 0 Then bSuccess = -1
            If cmbHEPdValve.SelectedIndex < 0 Then bSuccess = -1
            If cmbHEPsValve.SelectedIndex < 0 Then bSuccess = -1

            If bSuccess = -1 Then
                Dim j As New ACI_Message_Box.ACIMsgBox
                j.Display("Unable to set up Cylinder Hardware. This usually indicates something is incorrect in the database. Contact TorreBex about this error.", MsgBoxStyle.OkOnly, "TorreBex", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
                cmdAccept.Enabled = False
            End If

            ' The stored adjustment is a fraction shown as a percentage: 0.15 becomes 15.
            HeClearanceInput.ReturnValue = SharedData.Project.Cylinders(RecordIndex).HeClearanceAdjust * 100.0!
            CeClearanceInput.ReturnValue = SharedData.Project.Cylinders(RecordIndex).CeClearanceAdjust * 100.0!

            _isLoading = False

            ' Both sliders share one handler, which is attached only after loading is finished.
            AddHandler HeClearanceInput.SliderbarAdjusted, AddressOf Me.OnClearanceUnitsChangedA
            AddHandler CeClearanceInput.SliderbarAdjusted, AddressOf Me.OnClearanceUnitsChangedA

            ' The custom-cylinder button is only made visible here; any other mode leaves its
            ' design-time visibility.
            If SharedData.DefaultMode = 1 Then
                cmdCustomCyl.Visible = True
            End If

            ' Only DistancePieceType 0 and 3 map to a choice, 0 to index 0 and 3 to index 1. Any other
            ' value leaves the combo as it was.
            Select Case SharedData.Project.Cylinders(RecordIndex).DistancePieceType
                Case 0
                    DpCombo.SelectedIndex = 0
                Case 3
                    DpCombo.SelectedIndex = 1
            End Select

            ' The distance-piece choice is shown only if the frame's added weight is above zero
            ' and the crank-end cylinder reports the piece as available.
            strSQL = "SELECT Frames.DP_3_AddedWeight_lb FROM Frames WHERE Frames.FrameID = ?"
            Dim da7 As New System.Data.OleDb.OleDbDataAdapter(strSQL, SharedData.Database)
            da7.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)
            dsCylData.Tables.Clear()
            da7.Fill(dsCylData, "Results")

            ' After the clear, Tables(0) is the "Results" table from this query.
            If dsCylData.Tables(0).Rows(0).Item("DP_3_AddedWeight_lb") > 0 Then

                strSQL = "SELECT Cylinders.DP_3_Availability FROM Cylinders WHERE Cylinders.Cylinder_ID = ?"
                Dim da8 As New System.Data.OleDb.OleDbDataAdapter(strSQL, SharedData.Database)
                ' CeCylinderId is read from the project record even when the throw is double
                ' acting.
                da8.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Cylinders(RecordIndex).CeCylinderId)
                dsCylData.Tables.Clear()
                da8.Fill(dsCylData, "Results")

                If dsCylData.Tables(0).Rows(0).Item("DP_3_Availability") = True Then
                    DpLabel.Visible = True
                    DpCombo.Visible = True

                End If

            End If


        End With

    End Sub

End Class
