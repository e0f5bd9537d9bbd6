' STAND-IN: a simplified stand-in for the real compressor kernel eRCM_Kernel, written from the
' calls the program makes. This file holds the model types the program fills in (BuildCompressorModel
' in MainForm.BuildModel.vb, ConfigureCylinder in MainForm.ConfigureCylinder.vb); the calculation is
' in eRCM_KernelControl.vb. All model types are classes (the callers copy parts of the model into
' locals, change the locals and expect the model to change) and every array element exists from
' the start. Arrays are used 1-based; element 0 is allocated but not used.
' Units: pressures psia unless the name says G (psig), temperatures degF unless the name says R,
' lengths in inches, weights lb, forces lbf, powers HP, flows MMscfd at the base conditions.

Namespace Global.eRCM_Kernel

    ''' <summary>Whole input model of one compressor unit.</summary>
    Public Class UnitType
        Public Frame As New FrameType
        Public OEMID As Integer
        Public OEMSubGroup As Integer
        Public NumStages As Integer
        Public NumGas As Integer
        Public GasData(eRCM_KernelControl.MaxStages) As GasAnalysisType
        Public StageData(eRCM_KernelControl.MaxStages) As StageType
        ''' <summary>1 = user-entered gas properties, 2 = AGA8 composition, 5 = third gas model.</summary>
        Public Z_Option As Integer
        Public UnitName As String = ""
        Public UseEmissionsControl As Integer
        Public NeedToRedoArrays As Boolean
        Public NumThrows As Integer
        Public Throws(eRCM_KernelControl.MaxThrows) As ThrowType
        Public Ranges As New RangesType
        Public Cylinders(eRCM_KernelControl.MaxCylinders) As CylinderType
        Public NumCylinders As Integer
        Public LoadSteps(eRCM_KernelControl.MaxLoadSteps) As LoadStepType
        Public NumLoadSteps As Integer

        Public Sub New()
            Dim i As Integer
            For i = 0 To eRCM_KernelControl.MaxStages
                GasData(i) = New GasAnalysisType
                StageData(i) = New StageType
            Next
            For i = 0 To eRCM_KernelControl.MaxThrows
                Throws(i) = New ThrowType
            Next
            For i = 0 To eRCM_KernelControl.MaxCylinders
                Cylinders(i) = New CylinderType
            Next
            For i = 0 To eRCM_KernelControl.MaxLoadSteps
                LoadSteps(i) = New LoadStepType
            Next
        End Sub
    End Class

    ''' <summary>Frame, driver and efficiency data.</summary>
    Public Class FrameType
        Public BasePressAbsForFlow As Double = 14.696      ' psia
        Public BaseTempRForFlow As Double = 519.67         ' degR
        Public AbsMinVE As Double
        Public AuxLoadExponent As Double = 1
        Public BHPLimitPerThrow As Double
        Public ConnRodLength As Double                     ' in
        Public EVincludesSlippage As Boolean
        Public FixedAuxLoad As Double                      ' HP
        Public FlowAdjustment As Double = 1
        Public HPAdjustment As Double = 1
        Public VEAdjustment As Double = 1
        Public PLAdjustment As Double = 1
        Public PulsationAdjustmentCAP As Double = 1
        Public PulsationAdjustmentHP As Double = 1
        Public LowVEHP As Double
        Public MaxRatioForVE As Double
        Public MaxVolumetricEfficiency As Double = 1
        Public MechEfficiency As Double = 0.95
        Public MinDegreesOfReversal As Double              ' deg
        Public MinReversalOppForce As Double               ' fraction of the larger peak
        Public MinVE As Double                             ' fraction
        Public MinVEd As Double                            ' fraction
        Public ModelName As String = ""
        Public RatedTorque As Double = 1
        Public Stroke As Double                            ' in
        Public VarAuxLoad As Double                        ' HP at RatedSpeed
        Public NumCylinders As Integer
        Public RatedBHP As Double
        Public RatedBHP_Base As Double
        Public RatedSpeed As Double                        ' rpm
        Public MaxAllowedBHP As Double
        Public MaxGramNOx As Double
    End Class

    ''' <summary>Gas data of one stage for the user-entered gas model.</summary>
    Public Class GasAnalysisType
        Public RelativeHumidity As Double
        Public GasPCrit As Double                          ' psia
        Public GasTCrit As Double                          ' degR
        Public Ax As Double
        Public Bx As Double
    End Class

    ''' <summary>Gas and piping data of one stage.</summary>
    Public Class StageType
        Public SG As Double
        Public KValue As Double
        Public InverseK As Double
        Public OneMinusInvK As Double
        Public KOverKminusOne As Double
        Public a0 As Double
        Public b0 As Double
        Public C0 As Double
        Public D0 As Double
        Public a_0 As Double
        Public b_0 As Double
        Public c_0 As Double
        Public d_0 As Double
        Public MaxPressureDifferential As Double
        Public UseDynamicPDrops As Boolean
        Public UseDynamicGasK As Boolean
        Public ACECoolerNumberOfPasses As Double
        Public ACECoolerNumberOfTubes As Double
        Public ACECoolerPipeDiameter As Double
        Public ACECoolerTubLengths As Double
        Public ACECoolerApproach As Double
        Public CoolerMAWPpsig As Double
        ''' <summary>Gas temperature after the cooler that follows this stage; 99999 = no cooler.</summary>
        Public GasCooledTemperatureF As Double = eRCM_KernelControl.NoCooler
        ''' <summary>Suction temperature drop from the previous stage's discharge when there is no cooler.</summary>
        Public SuctTempFDrop As Double
        Public FixedPressDropIntoThisStage As Double       ' psi
        Public PercentPressDropIntoThisStage As Double     ' fraction
        Public FixedPressDropOutofThisStage As Double      ' psi
        Public PercentPressDropOutofThisStage As Double    ' fraction
        ''' <summary>Sidestreams between this stage and the next, MMscfd.</summary>
        Public SideStreamVolumeIn As Double
        Public SideStreamVolumeOut As Double
        Public SideStreamTempFIn As Double
        Public SideStreamPercentChange As Double
        Public PulsationAdjustmentCAP As Double = 1
        Public PulsationAdjustmentHP As Double = 1
        Public PulsationAdjustmentPL As Double = 1
        Public PulsationAdjustmentVL As Double = 1
        ''' <summary>Specified suction temperature (StageInfo column 3), 99999 when it follows from the stage before.</summary>
        Friend BaseTs As Double
        ''' <summary>User-point values (InterstageInputsForm); used only in user point mode.</summary>
        Friend DischTempF As Double
        Friend DischTempR As Double
        Friend Zs As Double
        Friend Zd As Double
    End Class

    ''' <summary>One crank throw.</summary>
    Public Class ThrowType
        Public MaxNRLCompression As Double                 ' lbf, limit
        Public MaxNRLTension As Double                     ' lbf, limit
        Public MaxRLCompression As Double
        Public MaxRLTension As Double
        Public RedoInertiaArrays As Boolean
        Public LeftBlank As Boolean
        Public ReciprocatingWeights As Double              ' lb
        Public RotatingWeights As Double
        Public ReversalWeight As Double                    ' lb, reciprocating + crosshead
        Public ConRodRotatingWeight As Double
        Public ConRodRecipWeight As Double
        Public CrankPinMaxLoad As Double
        Public CrankPinMaxLoadBase As Double
        ''' <summary>Kernel cylinder slots of the head end and crank end of this throw.</summary>
        Public CylHEID As Integer
        Public CylCEID As Integer
    End Class

    ''' <summary>One kernel cylinder slot (a tandem throw takes two).</summary>
    Public Class CylinderType
        Public Stage As Integer
        Public RefStage As Integer
        Public Omitted As Boolean
        Public ThrowNumber As Integer
        Public IsTandem As Boolean
        Public NonCooled As Double
        Public NonLubeFactor As Double = 1
        Public MechEffCyl As Double = 1
        Public HE As New CylinderEndType
        Public CE As New CylinderEndType
    End Class

    ''' <summary>Head end or crank end of a cylinder.</summary>
    Public Class CylinderEndType
        Public BoreDiam As Double                          ' in
        Public RodDiam As Double                           ' in (rod, tail rod or neighbouring bore)
        Public Activated As Boolean
        Public MWAP As Double                              ' psig
        Public ResistanceFactor As New ResistanceFactorType
        Public FixClr As Double                            ' fraction of swept volume
        Public EffectiveClr As Double                      ' fraction, 0 = use FixClr
        Public InitEffectiveClr As Double
        Public FixedPressDropIntoThisEnd As Double         ' psi
        Public PercentPressDropIntoThisEnd As Double       ' fraction
        Public FixedPressDropOutofThisEnd As Double        ' psi
        Public PercentPressDropOutofThisEnd As Double      ' fraction
        Public ParasiticLossAdjustment As Double = 1
        Public PulsationAdjustmentCAP As Double = 1
        Public PulsationAdjustmentHP As Double = 1
        Public ValveLossAdjustment As Double = 1
        Public MaxDischargeTempF As Double
        Public SuctValvesPerCorner As Double
        Public DischValvesPerCorner As Double
        Public DeactSuctValvesPerCorner As Double
        Public DeactDischValvesPerCorner As Double
        Public PsLiftAreaPerValve As Double
        Public PdLiftAreaPerValve As Double
        Public SuctionBypass As Boolean
        Public TempAdder As Double                         ' degF added to the discharge temperature
        Public SuctValveNoseDiam As Double
        Public DischValveNoseDiam As Double
        Public DeactSuctVND As Double
        Public DeactDischVND As Double
        Public VentedOnBypass As Boolean
        Public SuctPocketAreaSqrd As Double
        Public DischPocketAreaSqrd As Double
        Public DeactSuctPocketAreaSqrd As Double
        Public DeactDischPocketAreaSqrd As Double
        Public VVP As New VVPType
    End Class

    ''' <summary>Valve resistance factors of one cylinder end (about 25 to 40 for ordinary valves).</summary>
    Public Class ResistanceFactorType
        Public SuctionActive As Double
        Public DischargeActive As Double
        Public SuctionDeactivated As Double
        Public DischargeDeactivated As Double
    End Class

    ''' <summary>Variable-volume clearance pocket on a head end.</summary>
    Public Class VVPType
        Public Stroke As Double
        Public MaxStroke As Double
        Public MinStroke As Double
        Public Volume As Double                            ' in3 at full opening
        Public Increments As Double
        Public PercentOpen As Double                       ' percent
        Public Present As Boolean
    End Class

    ''' <summary>One load step: its clearances and unloaded ends.</summary>
    Public Class LoadStepType
        Public Active As Boolean
        Public LoadStepName As String = ""
        Public Cylinders(eRCM_KernelControl.MaxCylinders) As LoadStepCylinderType

        Public Sub New()
            For i As Integer = 0 To eRCM_KernelControl.MaxCylinders
                Cylinders(i) = New LoadStepCylinderType
            Next
        End Sub
    End Class

    Public Class LoadStepCylinderType
        Public HEEffClr As Double                          ' fraction, 0 = the end's own clearance
        Public CEEffClr As Double
        Public HEDeactivated As Boolean
        Public CEDeactivated As Boolean
    End Class

    ''' <summary>Operating ranges of the unit.</summary>
    Public Class RangesType
        Public SuctPressG As New MinMaxType                ' psig
        Public DischPressG As New MinMaxType               ' psig
        Public Speed As New MinMaxType                     ' rpm
        Public Torque As New MinMaxType                    ' fraction of the allowed power
        Public AmbientTempF As New MinMaxType
        Public SuctTempF(eRCM_KernelControl.MaxStages) As MinMaxType

        Public Sub New()
            For i As Integer = 0 To eRCM_KernelControl.MaxStages
                SuctTempF(i) = New MinMaxType
            Next
        End Sub
    End Class

    Public Class MinMaxType
        Public min As Double
        Public max As Double
    End Class

    ''' <summary>Site data.</summary>
    Public Class StationType
        Public AtmPressure As Double = 14.696              ' psia
        Public Elevation As Double                         ' ft
    End Class

End Namespace
