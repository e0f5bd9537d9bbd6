' Builds the kernel's compressor model from form controls, grid cells and database lookups, and
' reports whether the build finished. One long function fills the model in a fixed order: base
' conditions and OEM id, frame and driver limits, per-stage gas properties, stage coolers,
' pressure drops and sidestreams, throw weights, operating ranges, cylinders and the single load
' step, and then station pressure and elevation. Every failure sets the result to False and jumps
' to one exit label, so any part already written to the kernel model stays as it was set. The
' frame row read first is reused for stage-independent limits and for the throw weights.
Imports System.Text
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports UnitConversion
Imports UnitConversion.UnitTypeEnum
Imports Nevron.Chart.WinForm
Imports Nevron.Chart
Imports System.Drawing.Color
Imports eRCM_Kernel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Analysis/Variable Setup Functions "
    ''' <summary>
    ''' Builds the kernel compressor model from the form inputs and the database rows. Returns True
    ''' only when every step completes, and False on the first setup problem. MessStr is appended
    ''' to, never cleared, and each added message ends with vbCrLf. Some exits (stage SG &lt;= 0,
    ''' _gasKValues(1) &lt;= 0) return False without adding any text.
    ''' </summary>
    Private Function BuildCompressorModel(ByRef MessStr As String) As Boolean
#Region "Dimension Variables"

        ' ThrowCnt is also reused outside the throw loops: as the gas-array slot in the component
        ' loop and as the pressure-drop grid row in the stage loop.
        Dim ThrowCnt As Integer
        Dim StgCnt As Integer
        Dim CylID As Integer

        Dim CoolTs As Single

        Dim SpecificGravity As Double

        ' There are 22 slots, indexes 0 to 21, and only the slots named by SharedData.ColumnOrder
        ' are filled. Slots that are never filled stay 0.
        Dim TheGases(21) As Double

        Dim CoolerLoad As Single
        Dim CoolerTemp As Single

        Dim DocaeSys As New DataSet
        Dim DocaeCyl As New DataSet
        Dim DocaeSteeple As New DataSet
        Dim EngVarsDA As eRCM_Kernel.UnitType
        Dim FrameVars As eRCM_Kernel.FrameType
        Dim theGas As eRCM_Kernel.GasAnalysisType
        Dim LSVars As eRCM_Kernel.LoadStepType
        Dim ThrVars As eRCM_Kernel.ThrowType
        Dim StageVars As eRCM_Kernel.StageType

        'Other SQL 
        Dim Sql As String
        ' Holds the CE cylinder bore returned by SharedData.GetBore, which is subtracted from the
        ' HE bore to choose between tandem and stepped.
        Dim CylDamageArea As Double
        ' This is the return value. Every jump to ExitSection sets it to False first, and only the
        ' fall-through at the end sets it to True.
        Dim Errors As Boolean
        Dim AtmPress As Single
#End Region

        ' Later steps write through EngVarsDA and then read back through
        ' SharedData.KernelControl.CompressorModel, for example NumStages and NumCylinders, so
        ' both paths are used as the same model.
        EngVarsDA = SharedData.KernelControl.CompressorModel
        SharedData.KernelControl.ACI_SetAllowUnrunables(True)

        '==== Setup Base Conditions
        FrameVars = EngVarsDA.Frame
        ' Base pressure is taken as entered, and base temperature is moved to Rankine by adding
        ' SharedData.RankineOffset before both go to the kernel.
        FrameVars.BasePressAbsForFlow = ucPressBase.ReturnValue
        FrameVars.BaseTempRForFlow = ucTempBase.ReturnValue + SharedData.RankineOffset
        SharedData.KernelControl.ACI_ChangeBaseConditions(FrameVars.BasePressAbsForFlow, FrameVars.BaseTempRForFlow)
        FrameVars = Nothing
        '-Setup Gemini
        EngVarsDA.OEMID = 31
        EngVarsDA.OEMSubGroup = 0
        SharedData.KernelControl.ACI_SetOEMID(EngVarsDA.OEMID)

        '----Create General System Infromation----
        Sql = "SELECT Frames.FrameName, Frames.NumThrows, Frames.MaxLoad, Frames.LenConRod, " & _
              "Frames.Stroke, Frames.FrameFriction, Frames.MaxSpeed, Frames.RLCompression, " & _
              "Frames.RLTension, Frames.XheadWeight, Frames.ConRodWeight2, Frames.ConRodWeight1, " & _
              "Frames.DP_3_AddedWeight_lb " & _
              "FROM Frames " & _
              "WHERE Frames.FrameID = ?"
        ' OleDb binds parameters by position, so the "?" takes the one added value and the
        ' "@FrameID" name is not used for matching.
        Dim DACmd As New OleDbDataAdapter(Sql, SharedData.Database)
        DACmd.SelectCommand.Parameters.AddWithValue("@FrameID", SharedData.Project.FrameSpec.SelectedFrameId)

        DACmd.Fill(DocaeSys, "Results")

        ' With no frame selected, one row of neutral values is added: an empty name and zeros in
        ' columns 0 to 11, in SELECT order. The steps below can then read Rows(0) without a real
        ' frame.
        If SharedData.Project.FrameSpec.SelectedFrameId <= 0 Then
            DocaeSys.Tables("Results").Rows.Add(New Object() {1})
            DocaeSys.Tables("Results").Rows(0).Item(0) = ""
            DocaeSys.Tables("Results").Rows(0).Item(1) = 0
            DocaeSys.Tables("Results").Rows(0).Item(2) = 0
            DocaeSys.Tables("Results").Rows(0).Item(3) = 0
            DocaeSys.Tables("Results").Rows(0).Item(4) = 0
            DocaeSys.Tables("Results").Rows(0).Item(5) = 0
            DocaeSys.Tables("Results").Rows(0).Item(6) = 0
            DocaeSys.Tables("Results").Rows(0).Item(7) = 0
            DocaeSys.Tables("Results").Rows(0).Item(8) = 0
            DocaeSys.Tables("Results").Rows(0).Item(9) = 0
            DocaeSys.Tables("Results").Rows(0).Item(10) = 0
            DocaeSys.Tables("Results").Rows(0).Item(11) = 0
        End If

        '==== Setup Engine Data
        FrameVars = EngVarsDA.Frame
        FrameVars.AbsMinVE = 0.1
        FrameVars.AuxLoadExponent = 1
        ' Column 1 is NumThrows from the SELECT. A one-throw frame uses MaxLoad as the limit.
        ' Otherwise the load is split over the project's throws with 25% headroom, for example
        ' MaxLoad 2000 and 4 throws give 2000 / 4 * 1.25 = 625.
        If SharedData.ParseFloatOrZero(DocaeSys.Tables("Results").Rows(0).Item(1)) = 1 Then
            FrameVars.BHPLimitPerThrow = SharedData.ParseFloatOrZero(DocaeSys.Tables("Results").Rows(0).Item(2))
        Else
            FrameVars.BHPLimitPerThrow = SharedData.ParseFloatOrZero(DocaeSys.Tables("Results").Rows(0).Item(2)) / SharedData.Project.FrameSpec.NumThrows * 1.25
        End If
        ' Column 3 is LenConRod, and column 5 below is FrameFriction, which becomes VarAuxLoad.
        FrameVars.ConnRodLength = SharedData.ParseFloatOrZero(DocaeSys.Tables("Results").Rows(0).Item(3))
        FrameVars.EVincludesSlippage = True
        FrameVars.FixedAuxLoad = ucDriverAuxLoad.ReturnValue
        FrameVars.FlowAdjustment = 1
        FrameVars.HPAdjustment = 1
        FrameVars.LowVEHP = 0
        FrameVars.MaxRatioForVE = 3
        FrameVars.MaxVolumetricEfficiency = 1
        FrameVars.MechEfficiency = 0.95
        FrameVars.MinDegreesOfReversal = SharedData.MinPinReversal
        ' These three SharedData limits are held as percentages and stored as fractions, for
        ' example 50 becomes 0.5.
        FrameVars.MinReversalOppForce = SharedData.MinOppositeForce / 100
        FrameVars.MinVE = SharedData.MinSuctionVE / 100
        FrameVars.MinVEd = SharedData.MinDischargeVE / 100
        FrameVars.ModelName = DocaeSys.Tables("Results").Rows(0).Item(0)
        FrameVars.PLAdjustment = 1
        FrameVars.PulsationAdjustmentCAP = 1
        FrameVars.PulsationAdjustmentHP = 1
        FrameVars.RatedTorque = 1
        FrameVars.Stroke = SharedData.GetStroke()
        FrameVars.VarAuxLoad = SharedData.ParseFloatOrZero(DocaeSys.Tables("Results").Rows(0).Item(5))
        FrameVars.VEAdjustment = 1

        FrameVars.NumCylinders = SharedData.Project.FrameSpec.NumThrows
        ' Rated BHP is the frame MaxLoad (column 2) scaled by warning margin 4 as a percentage,
        ' for example 2000 * 90 / 100 = 1800. The base and maximum allowed BHP start equal to it.
        FrameVars.RatedBHP = DocaeSys.Tables("Results").Rows(0).Item(2) * SharedData.Project.FrameSpec.WarningMargins(4) / 100
        FrameVars.RatedBHP_Base = FrameVars.RatedBHP
        FrameVars.RatedSpeed = SharedData.GetMaxSpeed()
        FrameVars.MaxAllowedBHP = FrameVars.RatedBHP
        Dim EngFullload As Single
        ' Driver full load is rated power less the derate percentage, for example 1500 * (1 - 10 /
        ' 100) = 1350. A derate above 100% would make it negative, so the undiminished rated power
        ' is used instead.
        EngFullload = SharedData.Project.CurrentDriver.RatedPower * (1 - (ucDriverDerate.ReturnValue / 100))
        If EngFullload < 0 Then
            EngFullload = SharedData.Project.CurrentDriver.RatedPower
        End If
        ' The driver limits replace the frame limits only when driver power is positive and within
        ' the frame rating and driver speed does not exceed frame speed. Only then is the driver
        ' BHP sent to the kernel. A driver speed of 0 keeps the frame speed.
        If EngFullload > 0 And EngFullload <= FrameVars.RatedBHP And SharedData.Project.CurrentDriver.RatedSpeed <= FrameVars.RatedSpeed Then
            FrameVars.RatedBHP = EngFullload
            If SharedData.Project.CurrentDriver.RatedSpeed > 0 Then
                FrameVars.RatedSpeed = SharedData.Project.CurrentDriver.RatedSpeed
            End If
            FrameVars.MaxAllowedBHP = FrameVars.RatedBHP
            SharedData.KernelControl.ACI_SetEngineDataDriverBHP(FrameVars.MaxAllowedBHP)
        End If
        ' A floor of 1 keeps RatedSpeed nonzero for the division in the auxiliary-load scaling
        ' below.
        If FrameVars.RatedSpeed <= 0 Then
            FrameVars.RatedSpeed = 1
        End If

        If SharedData.Project.CurrentDriver.RatedSpeed > 0 Then
            ' Friction load is scaled linearly from frame speed to driver speed, for example 20 at
            ' 1200 rpm becomes 20 / 1200 * 1000 = 16.67 at 1000 rpm.
            FrameVars.VarAuxLoad = (FrameVars.VarAuxLoad / FrameVars.RatedSpeed) * SharedData.Project.CurrentDriver.RatedSpeed
        End If
        FrameVars = Nothing
        ' The stage count comes from the upper limit of the stage range, and it is assigned again
        ' after the gas loop.
        EngVarsDA.NumStages = SharedData.Project.FrameSpec.StageRange.UpperLimit
        EngVarsDA.NumGas = 1

        Dim TmpStg As Integer
        'Add the AGA8 Gas components, if applicable
        If SharedData.Project.SelectedGasModel = 1 Then
            '--Redo the Gas Data
            '-Setup the Gas components in the AGA8 arrays
            For TmpStg = 1 To 21
                ' ColumnOrder maps each of the 21 grid rows to its slot in TheGases. Column 3
                ' holds percent, so 85 becomes 0.85.
                ThrowCnt = SharedData.ColumnOrder(TmpStg - 1)
                TheGases(ThrowCnt) = SharedData.ParseFloatOrZero(gridGasComp.Item(3, TmpStg - 1).Value) / 100
            Next
        End If


        '-Setup the Gas properties (Analysis type)
        For StgCnt = 1 To EngVarsDA.NumStages

            ' Runs once per stage. Gas model 0 takes properties typed by the user, model 1 takes
            ' the AGA8 result from the kernel, and any other model takes K values from
            ' _gasKValues.
            theGas = EngVarsDA.GasData(StgCnt)

            ' Val reads the leading number of the combo text and gives 0 if there is none, so "60"
            ' becomes 0.6.
            theGas.RelativeHumidity = Val(cmbRelHumidity.Text) * 0.01


            If SharedData.Project.SelectedGasModel = 0 Then
                ' In gridUserEnterGasProp, column StgCnt + 1 holds stage StgCnt. Row 0 is SG, row
                ' 1 is K (read in the stage loop), rows 5 and 6 are critical pressure and
                ' temperature, and rows 2 to 4 hold the sidestream values.
                SpecificGravity = SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 1, 0).Value)

                theGas.GasPCrit = SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 1, 5).Value)
                theGas.GasTCrit = SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 1, 6).Value)

                'If one of the values is not set, set both to nominal values for nat. gas
                If theGas.GasPCrit <= 0 Or theGas.GasTCrit <= 0 Then
                    theGas.GasPCrit = 667 'psia
                    theGas.GasTCrit = 352 ' degrees R
                End If

                ' These are the Redlich-Kwong coefficient forms from critical values. With the
                ' default 352 R and 667 psia, Bx = 0.08664035 * 352 / 667 ≈ 0.0457.
                theGas.Ax = Sqrt((0.42748022 * theGas.GasTCrit ^ 2.5) / theGas.GasPCrit)
                theGas.Bx = (0.08664035 * theGas.GasTCrit) / theGas.GasPCrit

                ' On this path an SG of zero or less is stored without stopping the build, unlike
                ' the AGA8 path.
                SharedData.KernelControl.CompressorModel.StageData(StgCnt).SG = SpecificGravity
            Else

                If SharedData.Project.SelectedGasModel = 1 Then
                    ' The kernel fills ACI_AGAGases with its result for this stage. Columns 2 to 7
                    ' of a row are read as SG, K and the four coefficients a0, b0, C0 and D0.
                    SharedData.KernelControl.ACI_SetupAGA8(TheGases, StgCnt)
                    'Determine if we are using 1st or 2nd set of Properties
                    ' based on the last GC property in the array.
                    If StgCnt = 1 Or SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 3) <= 1 Then
                        'Use the local set of gas properties
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).a0 = SharedData.KernelControl.ACI_AGAGases(0, 4)
                        ' Row 0 is used for stage 1, and for any later stage whose previous row
                        ' has column 3 at or below 1. Otherwise row StgCnt - 1 is used.
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).b0 = SharedData.KernelControl.ACI_AGAGases(0, 5)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).C0 = SharedData.KernelControl.ACI_AGAGases(0, 6)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).D0 = SharedData.KernelControl.ACI_AGAGases(0, 7)

                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).KValue = SharedData.KernelControl.ACI_AGAGases(0, 3)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).SG = SharedData.KernelControl.ACI_AGAGases(0, 2)
                    Else
                        'We are using a variance from the first gas properties (gas type 1)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).a0 = SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 4)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).b0 = SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 5)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).C0 = SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 6)
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).D0 = SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 7)
                        'SetKvalue from AGA8 result:
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).KValue = SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 3)
                        'set Z,G & H values from AGA8 Result:
                        SharedData.KernelControl.CompressorModel.StageData(StgCnt).SG = SharedData.KernelControl.ACI_AGAGases(StgCnt - 1, 2)
                    End If
                    ' The same four coefficients are copied into the a_0 to d_0 fields, so both
                    ' field sets hold identical values after this stage.
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt).a_0 = SharedData.KernelControl.CompressorModel.StageData(StgCnt).a0
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt).b_0 = SharedData.KernelControl.CompressorModel.StageData(StgCnt).b0
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt).c_0 = SharedData.KernelControl.CompressorModel.StageData(StgCnt).C0
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt).d_0 = SharedData.KernelControl.CompressorModel.StageData(StgCnt).D0

                    ' The build stops with False here and adds no message to MessStr.
                    If SharedData.KernelControl.CompressorModel.StageData(StgCnt).SG <= 0 Then
                        Errors = False
                        GoTo ExitSection
                    End If

                Else
                    ' The stage's K is taken from _gasKValues, but the exit test below checks only
                    ' stage 1's value. It ends the build without a message on the first stage
                    ' whenever that value is not positive.
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt).KValue = _gasKValues(StgCnt)

                    If _gasKValues(1) <= 0 Then
                        Errors = False
                        GoTo ExitSection
                    End If
                End If


            End If

            theGas = Nothing
            '------------------------------------

            If SharedData.Project.SelectedGasModel = 0 Then
                ' The Z option follows the gas model: 1 for user-entered properties, 2 for AGA8
                ' and 5 for any other model. It is reassigned on each pass with the same value.
                EngVarsDA.Z_Option = 1
            ElseIf SharedData.Project.SelectedGasModel = 1 Then
                EngVarsDA.Z_Option = 2
            Else
                EngVarsDA.Z_Option = 5
            End If
        Next StgCnt

        ' The unit name is a fixed prefix followed by the frame model name read from the database.
        EngVarsDA.UnitName = ("Contoso " & EngVarsDA.Frame.ModelName)
        EngVarsDA.UseEmissionsControl = 0
        EngVarsDA.Frame.MaxGramNOx = 0
        EngVarsDA.NeedToRedoArrays = True

        'Set Base conditions for the station before changing any gas values:
        ucPerfFlow.SpecificGravity = SharedData.KernelControl.CompressorModel.StageData(1).SG
        ' Stage 1 SG sets the flow control's base gas. Mole weight is SG times 28.881, so SG 0.65
        ' gives about 18.77.
        ucPerfFlow.MoleWeight = SharedData.KernelControl.CompressorModel.StageData(1).SG * 28.881
        ucPerfFlow.BaseTemperatureR = ucTempBase.ReturnValue + SharedData.RankineOffset
        ucPerfFlow.BasePressurePSIA = ucPressBase.ReturnValue

        ' These four base values are copied into SharedData fields under their existing names.
        SharedData.PagePadding = ucPerfFlow.MoleWeight
        SharedData.MarginBottom = ucPerfFlow.SpecificGravity
        SharedData.MarginLeft = ucPerfFlow.BasePressurePSIA
        SharedData.MarginTop = ucPerfFlow.BaseTemperatureR

        EngVarsDA.NumStages = SharedData.Project.FrameSpec.StageRange.UpperLimit

        '--- Setup Stage Variables
        For StgCnt = 1 To EngVarsDA.NumStages
            ' Each pass sets up one stage. Cooler settings and SuctTempFDrop are written on the
            ' following stage, and K may be copied from the preceding stage, so the stages must be
            ' processed in ascending order.
            StageVars = EngVarsDA.StageData(StgCnt)
            StageVars.MaxPressureDifferential = 999999 ' If this value is too low, cooler may be placed on multiple stages at low loads on a pipeline Cv - 2/26/09
            StageVars.UseDynamicPDrops = optUseEstDrops.Checked


            'MAWP
            StageVars.ACECoolerNumberOfPasses = 0
            StageVars.ACECoolerNumberOfTubes = 0
            StageVars.ACECoolerPipeDiameter = 0
            StageVars.ACECoolerTubLengths = 0
            StageVars.ACECoolerApproach = 0
            StageVars.CoolerMAWPpsig = 9999999

            ' For gas models above 0, the K set during the gas loop is kept. Model 0 reads K from
            ' row 1 of the user grid.
            If SharedData.Project.SelectedGasModel > 0 Then
                StageVars.UseDynamicGasK = True
            Else
                StageVars.UseDynamicGasK = False
                StageVars.KValue = SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 1, 1).Value)
            End If


            ' A K of zero or less falls back to the previous stage's K, or to 1.28 on stage 1.
            If StageVars.KValue <= 0 Then
                If StgCnt > 1 Then
                    StageVars.KValue = SharedData.KernelControl.CompressorModel.StageData(StgCnt - 1).KValue
                Else
                    StageVars.KValue = 1.28
                End If
            End If

            ' These are derived from K. For K = 1.28 they give InverseK 0.78125, OneMinusInvK
            ' 0.21875 and KOverKminusOne ≈ 4.571.
            StageVars.InverseK = 1 / StageVars.KValue
            StageVars.OneMinusInvK = 1 - StageVars.InverseK
            StageVars.KOverKminusOne = 1 / StageVars.OneMinusInvK

            ' The last stage has no following stage, so it never gets a cooler and leaves every
            ' SuctTempFDrop untouched.
            If StgCnt + 1 <= SharedData.KernelControl.CompressorModel.NumStages Then

                ' The checkbox for stage StgCnt + 1 decides whether gas is cooled after this
                ' stage. Without a cooler, 99999 is stored as the cooled temperature and the next
                ' stage gets a 5 °F suction temperature drop. With one, the drop is 0.
                If Not CType(SharedData.FindControlByName(gbOpRanges, "chkIsCoolerStg" & StgCnt + 1), CheckBox).Checked Then
                    StageVars.GasCooledTemperatureF = 99999
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt + 1).SuctTempFDrop = 5
                    SharedData.StageFlags(StgCnt) = False
                Else
                    CoolerLoad = CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & StgCnt + 1 & "Min"), UnitConvert).ReturnValue
                    CoolerTemp = CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & StgCnt + 1 & "Max"), UnitConvert).ReturnValue
                    ' The cooled temperature is the midpoint of the next stage's suction
                    ' temperature range, for example min 100 and max 120 give 110. CoolerLoad and
                    ' CoolerTemp are only those range ends.
                    CoolTs = (CoolerLoad + CoolerTemp) / 2

                    StageVars.GasCooledTemperatureF = CoolTs
                    SharedData.KernelControl.CompressorModel.StageData(StgCnt + 1).SuctTempFDrop = 0
                    SharedData.StageFlags(StgCnt) = True
                End If
            Else
                StageVars.GasCooledTemperatureF = 99999
                SharedData.StageFlags(StgCnt) = False
            End If

            ' The pressure-drop grid rows start at 0, so stage StgCnt is read from row StgCnt - 1.
            ThrowCnt = StgCnt - 1

            If Not StageVars.UseDynamicPDrops Then
                ' Fixed drops are converted from the input pressure unit to psi. Percent drops are
                ' held as fractions, so 2 becomes 0.02. With dynamic drops every drop is zeroed.
                StageVars.FixedPressDropIntoThisStage = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridPressureDrops.Item(1, ThrowCnt).Value), TypeAbsPressure, SharedData.InputAbsPressureUnit, "psi")
                StageVars.PercentPressDropIntoThisStage = SharedData.ParseFloatOrZero(gridPressureDrops.Item(2, ThrowCnt).Value) * 0.01

                StageVars.FixedPressDropOutofThisStage = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridPressureDrops.Item(3, ThrowCnt).Value), TypeAbsPressure, SharedData.InputAbsPressureUnit, "psi")
                StageVars.PercentPressDropOutofThisStage = SharedData.ParseFloatOrZero(gridPressureDrops.Item(4, ThrowCnt).Value) * 0.01
            Else
                StageVars.FixedPressDropIntoThisStage = 0
                StageVars.PercentPressDropIntoThisStage = 0

                StageVars.FixedPressDropOutofThisStage = 0
                StageVars.PercentPressDropOutofThisStage = 0
            End If

            If StgCnt + 1 <= SharedData.KernelControl.CompressorModel.NumStages Then
                If SharedData.Project.SelectedGasModel = 0 Then
                    ' For model 0, sidestreams are read from the next stage's column (StgCnt + 2),
                    ' with rows 2 to 4 as volume in, temperature in and volume out. An inflow
                    ' without a temperature stops the build with a message.
                    StageVars.SideStreamVolumeIn = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 2, 2).Value), TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
                    If StageVars.SideStreamVolumeIn > 0 And Trim(gridUserEnterGasProp.Item(StgCnt + 2, 3).Value) = "" Then
                        MessStr = MessStr & "Sidestream-In Temperature not defined!" & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    Else
                        StageVars.SideStreamTempFIn = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 2, 3).Value), TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                    End If

                    StageVars.SideStreamVolumeOut = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridUserEnterGasProp.Item(StgCnt + 2, 4).Value), TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")

                ElseIf SharedData.Project.SelectedGasModel = 1 Then
                    ' For the other gas models, sidestreams come from gridGasCompInfo column
                    ' StgCnt + 1, rows 4 to 6. Only the error text differs between these two
                    ' branches.
                    StageVars.SideStreamVolumeIn = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridGasCompInfo.Item(StgCnt + 1, 4).Value), TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
                    If StageVars.SideStreamVolumeIn > 0 And Trim(gridGasCompInfo.Item(StgCnt + 1, 5).Value) = "" Then
                        MessStr = MessStr & "AGA8 Sidestream-In Temperature not defined!" & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    Else
                        StageVars.SideStreamTempFIn = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridGasCompInfo.Item(StgCnt + 1, 5).Value), TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                    End If

                    StageVars.SideStreamVolumeOut = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridGasCompInfo.Item(StgCnt + 1, 6).Value), TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
                Else
                    StageVars.SideStreamVolumeIn = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridGasCompInfo.Item(StgCnt + 1, 4).Value), TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
                    If StageVars.SideStreamVolumeIn > 0 And Trim(gridGasCompInfo.Item(StgCnt + 1, 5).Value) = "" Then
                        MessStr = MessStr & "NIST Sidestream-In Temperature not defined!" & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    Else
                        StageVars.SideStreamTempFIn = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridGasCompInfo.Item(StgCnt + 1, 5).Value), TypeTemperature, SharedData.InputTemperatureUnit, "deg F")
                    End If

                    StageVars.SideStreamVolumeOut = ucPerfFlow.Convert(SharedData.ParseFloatOrZero(gridGasCompInfo.Item(StgCnt + 1, 6).Value), TypeFlowRate, SharedData.InputFlowUnit, "MMscfd")
                End If
            Else
                ' The last stage gets no sidestreams at all.
                StageVars.SideStreamTempFIn = 0
                StageVars.SideStreamVolumeIn = 0
                StageVars.SideStreamVolumeOut = 0 '#4 = Volume, #5 = Temp °F, #6 = Result Volume
                StageVars.SideStreamPercentChange = 0
            End If

            ' A stage may have a sidestream in or a sidestream out, but not both.
            If StageVars.SideStreamVolumeIn > 0 And StageVars.SideStreamVolumeOut > 0 Then
                MessStr = MessStr & "Sidestreams IN and OUT not allowed on same stage." & vbCrLf
                Errors = False
                GoTo ExitSection
            End If

            StageVars.PulsationAdjustmentCAP = 1
            StageVars.PulsationAdjustmentHP = 1
            StageVars.PulsationAdjustmentPL = 1
            StageVars.PulsationAdjustmentVL = 1
            StageVars = Nothing

            ' Every stage gets the same eight tuning coefficients: indexes 0 and 4 are 1 and the
            ' rest are 0. The unit-flow set after the loop uses the same pattern.
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 0, 1)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 1, 0)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 2, 0)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 3, 0)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 4, 1)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 5, 0)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 6, 0)
            SharedData.KernelControl.ACI_SetAuxTuneCoeffsLoadStage(StgCnt, 7, 0)
        Next StgCnt
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(0, 1)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(1, 0)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(2, 0)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(3, 0)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(4, 1)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(5, 0)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(6, 0)
        SharedData.KernelControl.ACI_SetAuxTuneCoeffsUnitFlow(7, 0)

        EngVarsDA.NumThrows = SharedData.Project.FrameSpec.NumThrows
        Dim ReverseWeight As Single

        ' Column 9 is XheadWeight. It is added to each throw's reciprocating weight to give the
        ' reversal weight.
        ReverseWeight = DocaeSys.Tables("Results").Rows(0).Item(9)

        '======= Setup Throw and Ranges Data --------------
        For ThrowCnt = 1 To EngVarsDA.NumThrows
            ThrVars = EngVarsDA.Throws(ThrowCnt)
            ' Rod-load limits are the frame compression and tension (columns 7 and 8) scaled by
            ' warning margin 2 as a percentage. The reversal-based limits are set very high.
            ThrVars.MaxNRLCompression = (DocaeSys.Tables("Results").Rows(0).Item(7) * SharedData.Project.FrameSpec.WarningMargins(2)) / 100
            ThrVars.MaxNRLTension = (DocaeSys.Tables("Results").Rows(0).Item(8) * SharedData.Project.FrameSpec.WarningMargins(2)) / 100
            ThrVars.MaxRLCompression = 99999999.0
            ThrVars.MaxRLTension = ThrVars.MaxRLCompression
            ThrVars.RedoInertiaArrays = True
            ThrVars.LeftBlank = False

            '-----Get the Reciprocating/Rotating Weights
            If SharedData.Project.Throws(ThrowCnt).ActiveValve > 0 Then
                Sql = "SELECT Steeple_Cylinders.PR_Assy_Weight_lbs FROM Steeple_Cylinders " & _
                      "WHERE Steeple_Cylinders.Steeple_ID = ?"
                Dim DACylCmd As New OleDbDataAdapter(Sql, SharedData.Database)
                DACylCmd.SelectCommand.Parameters.AddWithValue("@SteepleID", SharedData.Project.Throws(ThrowCnt).ActiveValve)

                ' Clearing the tables before Fill makes Rows(0) the row for the current throw, not
                ' one left over from an earlier throw.
                DocaeSteeple.Tables.Clear()
                DACylCmd.Fill(DocaeSteeple, "Results")
                If SharedData.Project.Throws(ThrowCnt).ActiveValve = 0 Then
                    DocaeSteeple.Tables("Results").Rows.Add(New Object() {1})
                    DocaeSteeple.Tables("Results").Rows(0).Item(0) = 0
                End If
                ThrVars.ReciprocatingWeights = DocaeSteeple.Tables("Results").Rows(0).Item(0)
            Else
                Sql = "SELECT Cylinders.[Piston+Rod Assembly Weight (lbs)] FROM Cylinders " & _
                      "WHERE Cylinders.Cylinder_ID = ?" & _
                      " AND Cylinders.Use = Yes"
                Dim DACylCmd As New OleDbDataAdapter(Sql, SharedData.Database)
                DACylCmd.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Throws(ThrowCnt).HECylinderID)

                DocaeCyl.Tables.Clear()
                DACylCmd.Fill(DocaeCyl, "Results")
                ' A throw without an HE cylinder gets a weight of 0 and is flagged LeftBlank,
                ' which exempts it from the reciprocating-weight check below.
                If SharedData.Project.Throws(ThrowCnt).HECylinderID <= 0 Then
                    DocaeCyl.Tables("Results").Rows.Add(New Object() {1})
                    DocaeCyl.Tables("Results").Rows(0).Item(0) = 0
                    ThrVars.LeftBlank = True
                End If

                ThrVars.ReciprocatingWeights = DocaeCyl.Tables("Results").Rows(0).Item(0)
            End If

            'Add the Disk Cyl Drop-In weight to The Reciprocating Weights
            If DocaeSys.Tables("Results").Rows(0).Item("DP_3_AddedWeight_lb") > 0 And _
                        SharedData.Project.Throws(ThrowCnt).DistancePieceType = 3 Then
                ThrVars.ReciprocatingWeights += DocaeSys.Tables("Results").Rows(0).Item("DP_3_AddedWeight_lb")
            End If


            ThrVars.RotatingWeights = 0

            ThrVars.ReversalWeight = ThrVars.ReciprocatingWeights + ReverseWeight
            ' Column 11 (ConRodWeight1) is used as the rotating part of the connecting rod, and
            ' column 10 (ConRodWeight2) as the reciprocating part.
            ThrVars.ConRodRotatingWeight = DocaeSys.Tables("Results").Rows(0).Item(11)
            ThrVars.ConRodRecipWeight = DocaeSys.Tables("Results").Rows(0).Item(10)
            ThrVars.CrankPinMaxLoad = 0
            ThrVars.CrankPinMaxLoadBase = 0
            ThrVars = Nothing
        Next

        ' This runs as a separate pass after all weights are set, so the first throw with a
        ' negative weight stops the build. The reversal-weight check also applies to blank throws.
        For ThrowCnt = 1 To EngVarsDA.NumThrows
            ThrVars = EngVarsDA.Throws(ThrowCnt)
            If Not ThrVars.LeftBlank Then
                If ThrVars.ReciprocatingWeights < 0 Then
                    MessStr = MessStr & "Invalid Reciprocating Weight on Throw #" & Format(ThrowCnt, "") & ". Consult Contoso Technical Services for support." & vbCrLf
                    Errors = False
                    GoTo ExitSection
                End If
            End If

            If ThrVars.ReversalWeight < 0 Then
                MessStr = MessStr & "Invalid Reversal Weight on Throw #" & Format(ThrowCnt, "") & ". Consult Contoso Technical Services for support." & vbCrLf
                Errors = False
                GoTo ExitSection
            End If
            ThrVars = Nothing
        Next

        With EngVarsDA.Ranges
            .SuctPressG.min = ucPsMin.ReturnValue
            .SuctPressG.max = ucPsMax.ReturnValue

            .DischPressG.min = ucPdMin.ReturnValue
            .DischPressG.max = ucPdMax.ReturnValue

            .Speed.min = ucSpeedMin.ReturnValue
            .Speed.max = ucSpeedMax.ReturnValue

            ' Torque limits are entered as percentages and stored as fractions, so 100 becomes
            ' 1.0.
            .Torque.min = ucTorqueMin.ReturnValue * 0.01
            .Torque.max = ucTorqueMax.ReturnValue * 0.01

            For StgCnt = 1 To SharedData.KernelControl.CompressorModel.NumStages
                ' Each stage's suction temperature range is read from controls named
                ' "ucTs<stage>Min" and "ucTs<stage>Max" in gbOpRanges.
                .SuctTempF(StgCnt).min = CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & StgCnt & "Min"), UnitConvert).ReturnValue
                .SuctTempF(StgCnt).max = CType(SharedData.FindControlByName(gbOpRanges, "ucTs" & StgCnt & "Max"), UnitConvert).ReturnValue
            Next StgCnt

            ' The ambient range spans 50 degrees either side of the entered value, so 80 gives 30
            ' to 130.
            .AmbientTempF.min = ucAmbientTemp.ReturnValue - 50
            .AmbientTempF.max = ucAmbientTemp.ReturnValue + 50
        End With


        '------------------------------------------------

        CylID = 0
        ' Cylinder ids are numbered in throw order, using one id for a blank or double-acting
        ' throw and two for a throw with different HE and CE cylinders. For example, a blank throw
        ' takes 1, a DA throw takes 2, and a split throw takes 3 (CE) and 4 (HE), so NumCylinders
        ' ends at 4.
        For ThrowCnt = 1 To EngVarsDA.NumThrows
            If SharedData.Project.Throws(ThrowCnt).HECylinderID <= 0 Then
                CylID += 1

                ' The second argument to ConfigureCylinder is the cylinder kind: 0 for blank or
                ' DA, 1 and 3 for the tandem CE and HE parts, and 2 and 4 for the stepped parts. A
                ' cylinder id of -1 marks the blank throw.
                If Not ConfigureCylinder(CylID, 0, -1, ThrowCnt) Then
                    MessStr = MessStr & "Not able to properly create Blank Cylinder on Throw #" & Format(ThrowCnt, "") & ". Consult Contoso Technical Services for support." & vbCrLf
                    Errors = False
                    GoTo ExitSection
                End If

                EngVarsDA.Throws(ThrowCnt).CylHEID = CylID
                EngVarsDA.Throws(ThrowCnt).CylCEID = CylID

            ElseIf SharedData.Project.Throws(ThrowCnt).HECylinderID = SharedData.Project.Throws(ThrowCnt).CECylinderID Then
                CylID += 1

                If Not ConfigureCylinder(CylID, 0, SharedData.Project.Throws(ThrowCnt).HECylinderID, ThrowCnt) Then
                    MessStr = MessStr & "Not able to properly create DA Cylinder on Throw #" & Format(ThrowCnt, "") & ". Consult Contoso Technical Services for support." & vbCrLf
                    Errors = False
                    GoTo ExitSection
                End If

                EngVarsDA.Throws(ThrowCnt).CylHEID = CylID
                EngVarsDA.Throws(ThrowCnt).CylCEID = CylID

            Else
                CylID += 1

                'If tandem or stepped ture...then create 2 cylinders
                Sql = "SELECT Cylinders.[Bore Inch] FROM Cylinders " & _
                            "WHERE Cylinders.Cylinder_ID = ?" & _
                            " AND Cylinders.Use = Yes"
                Dim DACylCmd As New OleDbDataAdapter(Sql, SharedData.Database)
                DACylCmd.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Throws(ThrowCnt).HECylinderID)

                DocaeCyl.Tables.Clear()
                DACylCmd.Fill(DocaeCyl, "Results")

                ' The bores used for the decision come from SharedData.GetBore. The two Cylinders
                ' queries fill DocaeCyl, but their rows are not read here.
                Dim HEBoreA As Single = SharedData.GetBore(ThrowCnt, SharedData.Project.Throws(ThrowCnt).HECylinderID)

                Sql = "SELECT Cylinders.[Bore Inch] FROM Cylinders " & _
                            "WHERE Cylinders.Cylinder_ID = ?" & _
                            " AND Cylinders.Use = Yes"
                DocaeCyl.Tables.Clear()
                Dim DACylCmd2 As New OleDbDataAdapter(Sql, SharedData.Database)
                DACylCmd2.SelectCommand.Parameters.AddWithValue("@CylinderID", SharedData.Project.Throws(ThrowCnt).CECylinderID)
                DACylCmd2.Fill(DocaeCyl, "Results")

                CylDamageArea = SharedData.GetBore(ThrowCnt, SharedData.Project.Throws(ThrowCnt).CECylinderID)
                HEBoreA -= CylDamageArea

                ' A larger HE bore than CE bore means tandem, for example 10 - 8 = 2. Equal or
                ' smaller means stepped, for example 8 - 10 = -2.
                If HEBoreA > 0 Then     'Tandem-sized CE and HE Bores
                    If Not ConfigureCylinder(CylID, 1, SharedData.Project.Throws(ThrowCnt).CECylinderID, ThrowCnt) Then
                        MessStr = MessStr & "Not able to properly create Tandem Cylinder (CE Part) on Throw #" & Format(ThrowCnt, "") & ". Contact Contoso Technical Services." & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    End If
                    CylID += 1

                    If Not ConfigureCylinder(CylID, 3, SharedData.Project.Throws(ThrowCnt).HECylinderID, ThrowCnt) Then
                        MessStr = MessStr & "Not able to properly create Tandem Cylinder (HE Part) on Throw #" & Format(ThrowCnt, "") & ". Contact Contoso Technical Services." & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    End If
                Else
                    If Not ConfigureCylinder(CylID, 2, SharedData.Project.Throws(ThrowCnt).CECylinderID, ThrowCnt) Then
                        MessStr = MessStr & "Not able to properly create Stepped Cylinder (CE Part) on Throw #" & Format(ThrowCnt, "") & ". Contact Contoso Technical Services." & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    End If

                    CylID += 1

                    If Not ConfigureCylinder(CylID, 4, SharedData.Project.Throws(ThrowCnt).HECylinderID, ThrowCnt) Then
                        MessStr = MessStr & "Not able to properly create Stepped Cylinder (HE Part) on Throw #" & Format(ThrowCnt, "") & ". Contact Contoso Technical Services." & vbCrLf
                        Errors = False
                        GoTo ExitSection
                    End If
                End If

                ' The CE part always takes the lower id and the HE part the higher one. Both
                ' tandem and stepped pairs are flagged IsTandem.
                EngVarsDA.Throws(ThrowCnt).CylHEID = CylID
                EngVarsDA.Throws(ThrowCnt).CylCEID = CylID - 1
                EngVarsDA.Cylinders(CylID).IsTandem = True
                EngVarsDA.Cylinders(CylID - 1).IsTandem = True
                '-----------------------------------
            End If
        Next ThrowCnt

        EngVarsDA.NumCylinders = CylID
        ' The model gets exactly one active load step, named "1". Every cylinder starts with no
        ' effective clearance and with both ends active.
        LSVars = EngVarsDA.LoadSteps(1)

        LSVars.Active = True
        LSVars.LoadStepName = "1"
        EngVarsDA.NumLoadSteps = 1

        'AVDeck
        For CylID = 1 To SharedData.KernelControl.CompressorModel.NumCylinders
            LSVars.Cylinders(CylID).HEEffClr = 0
            LSVars.Cylinders(CylID).CEEffClr = 0
            LSVars.Cylinders(CylID).HEDeactivated = False
            LSVars.Cylinders(CylID).CEDeactivated = False

            ' An end is checked only if it has a bore at least as large as its rod. With no
            ' suction valves but some discharge valves, the end is deactivated without suction
            ' bypass. With no discharge valves, it is deactivated with suction bypass, and this
            ' includes the case where both valve counts are zero.
            If SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.BoreDiam > 0 Then
                If SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.BoreDiam >= SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.RodDiam Then
                    If SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.SuctValvesPerCorner = 0 And SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.DischValvesPerCorner <> 0 Then
                        LSVars.Cylinders(CylID).HEDeactivated = True
                        SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.SuctionBypass = False
                    ElseIf SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.DischValvesPerCorner = 0 Then
                        LSVars.Cylinders(CylID).HEDeactivated = True
                        SharedData.KernelControl.CompressorModel.Cylinders(CylID).HE.SuctionBypass = True
                    End If
                End If
            End If

            If SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.BoreDiam > 0 Then
                If (SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.BoreDiam >= SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.RodDiam) Then
                    If SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.SuctValvesPerCorner = 0 And SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.DischValvesPerCorner <> 0 Then
                        LSVars.Cylinders(CylID).CEDeactivated = True
                        SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.SuctionBypass = False
                    ElseIf SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.DischValvesPerCorner = 0 Then
                        LSVars.Cylinders(CylID).CEDeactivated = True
                        SharedData.KernelControl.CompressorModel.Cylinders(CylID).CE.SuctionBypass = True
                    End If
                End If
            End If
        Next
        LSVars = Nothing
        EngVarsDA = Nothing

        Dim TmpFrame As eRCM_Kernel.FrameType

        TmpFrame = SharedData.KernelControl.CompressorModel.Frame

        ' The base conditions are sent to the kernel again, using the frame values now stored in
        ' the kernel model, after all stages and cylinders are built.
        SharedData.KernelControl.ACI_ChangeBaseConditions(TmpFrame.BasePressAbsForFlow, TmpFrame.BaseTempRForFlow)
        TmpFrame = Nothing

        Dim TmpDeviceOpt As Boolean
        ' IsLoaded is held True while ucElevation is written and then restored, so the flag ends
        ' with the value it had before the call.
        TmpDeviceOpt = SharedData.IsLoaded
        SharedData.IsLoaded = True

        'Setup atmospheric pressure in station
        AtmPress = ucAtmPress.ReturnValue
        SharedData.KernelControl.TheStation.AtmPressure = AtmPress
        ' Elevation is derived from the entered atmospheric pressure. It is written back to the
        ' form control and then to the station.
        ucElevation.ReturnValue = SharedData.PressureToAltitude(AtmPress)
        SharedData.KernelControl.TheStation.Elevation = ucElevation.ReturnValue

        SharedData.IsLoaded = TmpDeviceOpt

        ' This is reached only if no step jumped to ExitSection.
        Errors = True
ExitSection:
        Return Errors
    End Function

#End Region


End Class
