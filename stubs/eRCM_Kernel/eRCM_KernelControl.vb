' STAND-IN: a simplified stand-in for the real compressor kernel eRCM_Kernel (which cannot be had),
' written from the calls the program makes. It holds the model (eRCM_KernelModel.vb) and works out
' every figure from it with plain textbook physics, ideal gas with a simple compressibility:
'  * per cylinder end: displacement from bore, rod, stroke and speed; volumetric efficiency from
'    clearance and pressure ratio; capacity in MMscfd at the base conditions; adiabatic power;
'    discharge temperature; valve losses from the resistance factors and piston speed;
'  * interstage pressures balanced so that each stage takes what the stage before delivers;
'  * rod loads per throw over the crank angle (gas and inertia), pin reversal, PV and PT cards;
'  * limit checks that set error bits, load steps, safety-map letters, AGA8 gas property sums.
' It is not the real kernel's method and gives only approximate figures.
'
' Error bits (32, 8192, 4194304 and the start-up mask &H464032 are fixed by the callers):
'   1 P  end discharge pressure above the cylinder MAWP     2 L  speed outside Ranges.Speed
'   4 T  end discharge temperature above its maximum        8 R  rod load above a throw's limit
'  16 L  Pd outside Ranges.DischPressG                     32 L  Ps outside Ranges.SuctPressG
'  64 X  pin non-reversal                                 256 V  suction or discharge VE below minimum
' 512 B  blow-through (a stage with Pd not above Ps)     8192 L  stage pressure ratio below 1.1 or above 5
' 16384 L Ts outside Ranges.SuctTempF                  131072 L  load below Ranges.Torque.min
' 262144 L interstage pressures could not be balanced 4194304 U  unrunnable (no flow through the unit)
' Overload is not an error bit: the callers compare the power with ACI_FindMaxAllowedBHP themselves.

Namespace Global.eRCM_Kernel

    Public Class eRCM_KernelControl

        Friend Const MaxStages As Integer = 6
        Friend Const MaxThrows As Integer = 6
        Friend Const MaxCylinders As Integer = 12
        Friend Const MaxLoadSteps As Integer = 10
        Friend Const NoCooler As Double = 99999
        Private Const MapPoints As Integer = 100
        Private Const Unrunnable As ULong = 4194304UL
        Private Const RangeBits As ULong = 2UL Or 16UL Or 32UL Or 16384UL
        Private Const AllBits As ULong = 1UL Or 2UL Or 4UL Or 8UL Or 16UL Or 32UL Or 64UL Or 256UL Or 512UL Or 8192UL Or 16384UL Or 131072UL Or 262144UL Or 4194304UL
        Private Const CutValue As Double = -2000000000.0#
        Private Const Rgas As Double = 1.986               ' BTU/lbmol-R

        ''' <summary>End selector of the cylinder-end setters.</summary>
        Public Enum ACI_HeadEndEnum
            _ACI_Head_End = 0
            _ACI_Crank_End = 1
        End Enum

        ''' <summary>Column numbers of StageInfo / HECylinderInfo / CECylinderInfo.</summary>
        Public Enum ACI_InputConstantEnum
            _ACI_PS_G1 = 1
            _ACI_PD_G1 = 2
            _ACI_TS_F1 = 21
            _ACI_CylEndResFactSuctAct1 = 40
            _ACI_CylEndResFactSuctDeact1 = 41
            _ACI_CylEndResFactDischAct1 = 42
            _ACI_CylEndResFactDischDiact1 = 43
            _ACI_CylEndEffClr1 = 44
            _ACI_CylEndEffVol3 = 45
        End Enum

        ' Worked-out state of one cylinder end after a solve.
        Private Class EndState
            Public Mode As Integer          ' 0 none, 1 compressing, 2 unloaded (held at suction), 3 vented
            Public Area As Double           ' in2
            Public Clr As Double            ' fraction of swept volume
            Public Psf, Pdf As Double       ' flange pressures, psia
            Public Psc, Pdc As Double       ' pressures inside the cylinder after valve losses, psia
            Public K As Double
            Public Td As Double             ' degF
            Public Flow, BHP, VE, VEd, Acfm, Disp As Double
        End Class

        Private ReadOnly mModel As New UnitType
        Private ReadOnly mStation As New StationType
        Private ReadOnly mEnd(MaxCylinders, 1) As EndState

        ' Operating point and settings.
        Private mRpm, mTs1, mPs1, mPdN As Double
        Private mResolution As Integer = 1
        Private mUserDegree As Integer = 1
        Private mAllowUnrunables As Boolean
        Private mCylToGraph As Integer = -1
        Private mThrowToGraph As Integer = -1
        Private mErrors, mWarnings As ULong
        Private mFilter As ULong = AllBits And Not RangeBits
        Private mCurLS As Integer = 1
        Private mSolved As Boolean
        Private ReadOnly mLSTune(MaxStages, 7), mUnitTune(7) As Double

        ' User point mode (InterstageInputsForm): stage pressures and temperatures given directly.
        Private mUserPoint As Boolean
        Private ReadOnly mUPs(MaxStages), mUPd(MaxStages), mUTs(MaxStages) As Double
        Private ReadOnly mUPsSet(MaxStages), mUPdSet(MaxStages), mUTsSet(MaxStages), mUTdSet(MaxStages) As Boolean
        Private ReadOnly mGuess(MaxStages) As Double

        ' Results.
        Private ReadOnly mPsL(MaxStages), mPdL(MaxStages), mPsF(MaxStages), mPdF(MaxStages) As Double
        Private ReadOnly mTs(MaxStages), mTd(MaxStages), mZs(MaxStages), mZd(MaxStages), mK(MaxStages) As Double
        Private ReadOnly mQ(MaxStages), mBHP(MaxStages) As Double
        Private mUnitBHP As Double
        Private ReadOnly mPeakT(MaxThrows), mPeakC(MaxThrows), mRevDeg(MaxThrows), mOppRatio(MaxThrows), mInertiaW(MaxThrows) As Double
        Private ReadOnly mLSBHP(MaxLoadSteps) As Double
        Private ReadOnly mLSErr(MaxLoadSteps) As ULong

        ' AGA8 tables and the performance map.
        Private ReadOnly mAga(5, 13) As Double
        Private ReadOnly mAgaUsed(5, 21) As Double
        Private ReadOnly mFullMap(7, 0) As Double
        Private ReadOnly mMapBHP(MapPoints, MaxLoadSteps), mMapFlow(MapPoints, MaxLoadSteps) As Double

        ' Crank geometry per whole degree: stroke fraction travelled from head-end dead centre, and
        ' inertia force per lb and rpm^2.
        Private mGeoL As Double = -1, mGeoS As Double = -1
        Private ReadOnly mTravel(360), mInert(360) As Double

        Public Sub New()
            For c As Integer = 0 To MaxCylinders
                mEnd(c, 0) = New EndState
                mEnd(c, 1) = New EndState
            Next
            For s As Integer = 0 To MaxStages
                mLSTune(s, 0) = 1 : mLSTune(s, 4) = 1
            Next
            mUnitTune(0) = 1 : mUnitTune(4) = 1
        End Sub

#Region "Model, counts and plain settings"

        Public ReadOnly Property CompressorModel() As UnitType
            Get
                Return mModel
            End Get
        End Property

        Public ReadOnly Property TheStation() As StationType
            Get
                Return mStation
            End Get
        End Property

        Public ReadOnly Property MaxNumberOfStages() As Integer
            Get
                Return MaxStages
            End Get
        End Property

        Public ReadOnly Property MaxNumberOfThrows() As Integer
            Get
                Return MaxThrows
            End Get
        End Property

        Public ReadOnly Property NumberOfStages() As Integer
            Get
                Return Clamp(mModel.NumStages, 0, MaxStages)
            End Get
        End Property

        Public ReadOnly Property NumberOfThrows() As Integer
            Get
                Return Clamp(mModel.NumThrows, 0, MaxThrows)
            End Get
        End Property

        Public ReadOnly Property NumberOfCylinders() As Integer
            Get
                Return Clamp(mModel.NumCylinders, 0, MaxCylinders)
            End Get
        End Property

        Public ReadOnly Property NumberOfLoadSteps() As Integer
            Get
                Return Clamp(mModel.NumLoadSteps, 0, MaxLoadSteps)
            End Get
        End Property

        Public Sub NORLETEC_SetNumThrows(ByVal count As Integer)
            mModel.NumThrows = Clamp(count, 0, MaxThrows)
        End Sub

        ''' <summary>Atmospheric pressure of the station, psia.</summary>
        Public ReadOnly Property AtmPress() As Double
            Get
                Return mStation.AtmPressure
            End Get
        End Property

        Public ReadOnly Property OEMID() As Integer
            Get
                Return mModel.OEMID
            End Get
        End Property

        Public Sub ACI_SetOEMID(ByVal id As Integer)
            mModel.OEMID = id
        End Sub

        Public Sub ACI_ChangeBaseConditions(ByVal basePressPsia As Double, ByVal baseTempR As Double)
            mModel.Frame.BasePressAbsForFlow = basePressPsia
            mModel.Frame.BaseTempRForFlow = baseTempR
        End Sub

        ''' <summary>The driver's available power becomes the allowed power of the unit.</summary>
        Public Sub ACI_SetEngineDataDriverBHP(ByVal bhp As Double)
            mModel.Frame.MaxAllowedBHP = bhp
        End Sub

        Public ReadOnly Property ACI_AllowUnrunables() As Boolean
            Get
                Return mAllowUnrunables
            End Get
        End Property

        Public Sub ACI_SetAllowUnrunables(ByVal allow As Boolean)
            mAllowUnrunables = allow
        End Sub

        ''' <summary>Capacity (index 0-3) and power (4-7) correction polynomials in the stage pressure ratio.</summary>
        Public Sub ACI_SetAuxTuneCoeffsLoadStage(ByVal stage As Integer, ByVal index As Integer, ByVal value As Double)
            If stage >= 0 And stage <= MaxStages And index >= 0 And index <= 7 Then mLSTune(stage, index) = value
        End Sub

        ''' <summary>The same for the whole unit, in the overall pressure ratio.</summary>
        Public Sub ACI_SetAuxTuneCoeffsUnitFlow(ByVal index As Integer, ByVal value As Double)
            If index >= 0 And index <= 7 Then mUnitTune(index) = value
        End Sub

        ''' <summary>Crank-angle step (degrees) of the curves and rod-load checks.</summary>
        Public ReadOnly Property ACI_NRL_Resolution() As Integer
            Get
                Return mResolution
            End Get
        End Property

        Public Sub ACI_SetNRL_Resolution(ByVal degrees As Integer)
            mResolution = Clamp(degrees, 1, 90)
        End Sub

        Public ReadOnly Property ACI_PinRevUserDegree() As Integer
            Get
                Return mUserDegree
            End Get
        End Property

        Public Sub ACI_SetPinRevUserDegree(ByVal degrees As Integer)
            mUserDegree = Clamp(degrees, 1, 90)
        End Sub

        ''' <summary>Last point index of the performance map.</summary>
        Public ReadOnly Property ACI_MaxResolution() As Integer
            Get
                Return MapPoints
            End Get
        End Property

        Public ReadOnly Property ACI_CurrentRPM() As Double
            Get
                Return mRpm
            End Get
        End Property

        Public Sub ACI_ChangeSpeed(ByVal rpm As Double)
            mRpm = Math.Max(0, rpm)
        End Sub

        Public ReadOnly Property ACI_CylinderToGraph() As Integer
            Get
                Return mCylToGraph
            End Get
        End Property

        Public Sub ACI_SetCylinderToGraph(ByVal cylinder As Integer)
            mCylToGraph = cylinder
        End Sub

        ''' <summary>Throw of the rod-load graphs; a negative value selects the same throw.</summary>
        Public ReadOnly Property ACI_ThrowToGraph() As Integer
            Get
                Return mThrowToGraph
            End Get
        End Property

        Public Sub ACI_SetThrowToGraph(ByVal throwNumber As Integer)
            mThrowToGraph = throwNumber
        End Sub

        Public ReadOnly Property ACI_ErrorsFound() As ULong
            Get
                Return mErrors
            End Get
        End Property

        Public Sub ACI_SetErrorsFound(ByVal errors As ULong)
            mErrors = errors
        End Sub

        Public Sub ACI_SetWarningsFound(ByVal warnings As ULong)
            mWarnings = warnings
        End Sub

        ''' <summary>Every limit bit except the operating-range bits; also the default load-step filter.</summary>
        Public ReadOnly Property LimitErrorsNoneRef() As ULong
            Get
                Return AllBits And Not RangeBits
            End Get
        End Property

        ''' <summary>Mask applied to the load-step errors (ACI_OneVLineYErrors).</summary>
        Public Sub ACI_SetLimitsErrorFilter(ByVal filter As ULong)
            mFilter = filter
        End Sub

        ''' <summary>The stand-in always recomputes, so these only record the request.</summary>
        Public Sub ACI_SetNeedToRedoArrays(ByVal redo As Boolean)
            mModel.NeedToRedoArrays = redo
        End Sub

        Public Sub ACI_SetThrowsRedoInertiaArrays(ByVal throwNumber As Integer, ByVal redo As Boolean)
            If throwNumber >= 0 And throwNumber <= MaxThrows Then mModel.Throws(throwNumber).RedoInertiaArrays = redo
        End Sub

        Public Sub ACI_SetThrowsReciprocatingWeights(ByVal throwNumber As Integer, ByVal weight As Double)
            If throwNumber >= 0 And throwNumber <= MaxThrows Then mModel.Throws(throwNumber).ReciprocatingWeights = weight
        End Sub

        Public Sub ACI_SetThrowsReversalWeight(ByVal throwNumber As Integer, ByVal weight As Double)
            If throwNumber >= 0 And throwNumber <= MaxThrows Then mModel.Throws(throwNumber).ReversalWeight = weight
        End Sub

        ''' <summary>which = 1 sets the minimum, 2 the maximum of the discharge pressure range (psig).</summary>
        Public Sub ACI_SetRangesDischPressG(ByVal which As Integer, ByVal value As Double)
            If which = 2 Then mModel.Ranges.DischPressG.max = value Else mModel.Ranges.DischPressG.min = value
        End Sub

#End Region

#Region "Operating conditions and user point"

        ''' <summary>Stage-1 suction temperature (degF) and pressure (psig), last-stage discharge pressure (psig).</summary>
        Public Sub ACI_ChangeOperatingConditionsTs1Ps1PdN(ByVal ts1F As Double, ByVal ps1G As Double, ByVal pdNG As Double)
            mTs1 = ts1F
            mPs1 = ps1G
            mPdN = pdNG
        End Sub

        ''' <summary>
        ''' Suction temperature of a stage. Stage 1 sets Ts1. With onlyIfCooled True the value is taken
        ''' only where a cooler feeds the stage (it becomes that cooler's outlet temperature); with False,
        ''' or in user point mode, it is forced for the stage.
        ''' </summary>
        Public Sub ACI_ChangeSuctTempF(ByVal tempF As Double, ByVal stage As Integer, ByVal onlyIfCooled As Boolean)
            If stage < 1 Or stage > MaxStages Then Exit Sub
            If stage = 1 Then
                mTs1 = tempF
            ElseIf mUserPoint Or Not onlyIfCooled Then
                mUTs(stage) = tempF
                mUTsSet(stage) = True
            ElseIf mModel.StageData(stage - 1).GasCooledTemperatureF <> NoCooler Then
                mModel.StageData(stage - 1).GasCooledTemperatureF = tempF
            End If
        End Sub

        ''' <summary>
        ''' Suction pressure of a stage, psig. Stage 1 sets Ps1; in user point mode it fixes the stage's
        ''' suction. Otherwise an interstage value only seeds the flow balance. With toAdjoining True it
        ''' also sets the discharge of the stage before.
        ''' </summary>
        Public Sub ACI_ChangeSuctPressG(ByVal pressG As Double, ByVal stage As Integer, ByVal toAdjoining As Boolean)
            If stage < 1 Or stage > MaxStages Then Exit Sub
            If mUserPoint Then
                mUPs(stage) = pressG : mUPsSet(stage) = True
                If toAdjoining And stage > 1 Then mUPd(stage - 1) = pressG : mUPdSet(stage - 1) = True
            ElseIf stage = 1 Then
                mPs1 = pressG
            Else
                mGuess(stage - 1) = pressG + AtmPress
            End If
        End Sub

        ''' <summary>Discharge pressure of a stage, psig; the counterpart of ACI_ChangeSuctPressG.</summary>
        Public Sub ACI_ChangeDischPressG(ByVal pressG As Double, ByVal stage As Integer, ByVal toAdjoining As Boolean)
            If stage < 1 Or stage > MaxStages Then Exit Sub
            If mUserPoint Then
                mUPd(stage) = pressG : mUPdSet(stage) = True
                If toAdjoining And stage < MaxStages Then mUPs(stage + 1) = pressG : mUPsSet(stage + 1) = True
            ElseIf stage >= NumberOfStages Then
                mPdN = pressG
            Else
                mGuess(stage) = pressG + AtmPress
            End If
        End Sub

        Public Sub ACI_SetInUserPointMode(ByVal userPoint As Boolean)
            mUserPoint = userPoint
            If Not userPoint Then
                For s As Integer = 0 To MaxStages
                    mUPsSet(s) = False : mUPdSet(s) = False : mUTsSet(s) = False : mUTdSet(s) = False
                Next
            End If
        End Sub

        Public Sub ACI_SetStageDataBaseTs(ByVal stage As Integer, ByVal tempF As Double)
            If stage >= 0 And stage <= MaxStages Then mModel.StageData(stage).BaseTs = tempF
        End Sub

        Public Sub ACI_SetStageDataKValue(ByVal stage As Integer, ByVal k As Double)
            If stage >= 0 And stage <= MaxStages Then mModel.StageData(stage).KValue = k
        End Sub

        Public Sub ACI_SetStageDataInverseK(ByVal stage As Integer, ByVal value As Double)
            If stage >= 0 And stage <= MaxStages Then mModel.StageData(stage).InverseK = value
        End Sub

        Public Sub ACI_SetStageDataOneMinusInvK(ByVal stage As Integer, ByVal value As Double)
            If stage >= 0 And stage <= MaxStages Then mModel.StageData(stage).OneMinusInvK = value
        End Sub

        ''' <summary>User-point discharge temperature; in user point mode it replaces the worked-out one.</summary>
        Public Sub ACI_SetStageDataDischTempF(ByVal stage As Integer, ByVal tempF As Double)
            If stage < 0 Or stage > MaxStages Then Exit Sub
            mModel.StageData(stage).DischTempF = tempF
            mModel.StageData(stage).DischTempR = tempF + 459.67
            If mUserPoint Then mUTdSet(stage) = True
        End Sub

        Public Sub ACI_SetStageDataDischTempR(ByVal stage As Integer, ByVal tempR As Double)
            ACI_SetStageDataDischTempF(stage, tempR - 459.67)
        End Sub

        ''' <summary>User-point compressibilities; used in user point mode when above 0.</summary>
        Public Sub ACI_SetStageDataZs(ByVal stage As Integer, ByVal z As Double)
            If stage >= 0 And stage <= MaxStages Then mModel.StageData(stage).Zs = z
        End Sub

        Public Sub ACI_SetStageDataZd(ByVal stage As Integer, ByVal z As Double)
            If stage >= 0 And stage <= MaxStages Then mModel.StageData(stage).Zd = z
        End Sub

#End Region

#Region "Cylinder-end and load-step setters"

        Private Function EndOf(ByVal cylinder As Integer, ByVal whichEnd As ACI_HeadEndEnum) As CylinderEndType
            If cylinder < 1 Or cylinder > MaxCylinders Then Return Nothing
            If whichEnd = ACI_HeadEndEnum._ACI_Crank_End Then Return mModel.Cylinders(cylinder).CE
            Return mModel.Cylinders(cylinder).HE
        End Function

        Public Sub ACI_SetCylEndResFactSuctAct(ByVal cylinder As Integer, ByVal value As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.ResistanceFactor.SuctionActive = value
        End Sub

        Public Sub ACI_SetCylEndResFactSuctDeact(ByVal cylinder As Integer, ByVal value As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.ResistanceFactor.SuctionDeactivated = value
        End Sub

        Public Sub ACI_SetCylEndResFactDischAct(ByVal cylinder As Integer, ByVal value As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.ResistanceFactor.DischargeActive = value
        End Sub

        Public Sub ACI_SetCylEndResFactDischDiact(ByVal cylinder As Integer, ByVal value As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.ResistanceFactor.DischargeDeactivated = value
        End Sub

        ''' <summary>Effective clearance of an end as a fraction of its swept volume (0 = the fixed clearance).</summary>
        Public Sub ACI_SetCylinderEndEffClr(ByVal cylinder As Integer, ByVal fraction As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.EffectiveClr = fraction
        End Sub

        Public Sub ACI_SetCylEndPercentPressDrpIntoThisEnd(ByVal cylinder As Integer, ByVal fraction As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.PercentPressDropIntoThisEnd = fraction
        End Sub

        Public Sub ACI_SetCylEndPercentPressDrpOutThisEnd(ByVal cylinder As Integer, ByVal fraction As Double, ByVal whichEnd As ACI_HeadEndEnum)
            Dim e As CylinderEndType = EndOf(cylinder, whichEnd)
            If e IsNot Nothing Then e.PercentPressDropOutofThisEnd = fraction
        End Sub

        Public Sub ACI_SetLSCylEndEffClr(ByVal loadStep As Integer, ByVal cylinder As Integer, ByVal fraction As Double, ByVal whichEnd As ACI_HeadEndEnum)
            If loadStep < 0 Or loadStep > MaxLoadSteps Or cylinder < 1 Or cylinder > MaxCylinders Then Exit Sub
            If whichEnd = ACI_HeadEndEnum._ACI_Crank_End Then
                mModel.LoadSteps(loadStep).Cylinders(cylinder).CEEffClr = fraction
            Else
                mModel.LoadSteps(loadStep).Cylinders(cylinder).HEEffClr = fraction
            End If
        End Sub

        ''' <summary>Makes the load step current: its clearances become the ends' effective clearances, and its unloaded ends are unloaded.</summary>
        Public Sub ACI_ImplementLoadStepClrs(ByVal loadStep As Integer)
            If loadStep < 0 Or loadStep > MaxLoadSteps Then Exit Sub
            mCurLS = loadStep
            For c As Integer = 1 To MaxCylinders
                mModel.Cylinders(c).HE.EffectiveClr = mModel.LoadSteps(loadStep).Cylinders(c).HEEffClr
                mModel.Cylinders(c).CE.EffectiveClr = mModel.LoadSteps(loadStep).Cylinders(c).CEEffClr
            Next
        End Sub

        ''' <summary>The stand-in's load steps carry no pressures of their own, so there is nothing to apply.</summary>
        Public Sub ACI_ImplementLoadStepPressures(ByVal loadStep As Integer)
        End Sub

#End Region

#Region "Calculation"

        ''' <summary>
        ''' Solves one operating point with the given load step's unloaded ends. curves True works the
        ''' rod-load and pin-reversal checks at ACI_NRL_Resolution (else every 10 degrees); rangeChecks
        ''' True also tests the operating ranges (error bits 2, 16, 32, 16384).
        ''' </summary>
        Public Sub ACI_CalcSinglePoint(ByVal loadStep As Integer, ByVal curves As Boolean, ByVal rangeChecks As Boolean)
            If loadStep >= 0 And loadStep <= MaxLoadSteps Then mCurLS = loadStep
            mErrors = Solve(If(curves, mResolution, 10), rangeChecks)
        End Sub

        ''' <summary>Solves every active load step at the current point (ACI_OneVLineYBHP / ACI_OneVLineYErrors).</summary>
        Public Sub ACI_CalcAllLoadSteps()
            Dim errors As ULong
            For ls As Integer = 1 To NumberOfLoadSteps
                If mModel.LoadSteps(ls).Active Then
                    ACI_ImplementLoadStepClrs(ls)
                    errors = Solve(10, True)
                    mLSErr(ls) = errors And mFilter
                    If (errors And Unrunnable) <> 0 And Not mAllowUnrunables Then
                        mLSBHP(ls) = CutValue
                    Else
                        mLSBHP(ls) = mUnitBHP
                    End If
                    mErrors = errors
                Else
                    mLSBHP(ls) = CutValue
                    mLSErr(ls) = 0
                End If
            Next
        End Sub

        ''' <summary>Allowed power at a speed: constant torque below the rated speed.</summary>
        Public Function ACI_FindMaxAllowedBHP(ByVal rpm As Double) As Double
            Dim f As FrameType = mModel.Frame
            Dim torque As Double = If(f.RatedTorque > 0, f.RatedTorque, 1)
            If f.RatedSpeed <= 0 Then Return f.MaxAllowedBHP * torque
            Return f.MaxAllowedBHP * torque * Math.Min(1, Math.Max(0, rpm) / f.RatedSpeed)
        End Function

        Public Function ACI_FrameMaxAllowedBHP() As Double
            Return ACI_FindMaxAllowedBHP(mRpm)
        End Function

        ' Works out the whole unit at the current point and returns the error bits.
        Private Function Solve(ByVal angleStep As Integer, ByVal rangeChecks As Boolean) As ULong
            Dim n As Integer = NumberOfStages
            Dim patm As Double = AtmPress
            Dim errors As ULong = 0
            Dim s, i, pass As Integer
            Dim converged As Boolean = True
            mSolved = True
            For s = 0 To MaxStages
                mQ(s) = 0 : mBHP(s) = 0
            Next
            For c As Integer = 0 To MaxCylinders
                mEnd(c, 0).Mode = 0 : mEnd(c, 0).Flow = 0 : mEnd(c, 0).BHP = 0
                mEnd(c, 1).Mode = 0 : mEnd(c, 1).Flow = 0 : mEnd(c, 1).BHP = 0
            Next
            mUnitBHP = 0
            If n < 1 Then Return Unrunnable

            Dim ps1 As Double = mPs1 + patm
            Dim pdn As Double = mPdN + patm
            If ps1 <= 0.1 Then ps1 = 0.1
            If pdn <= 0.1 Then pdn = 0.1

            If mUserPoint Then
                ' Each stage's pressures as given; stages not given get equal ratios.
                Dim r As Double = Math.Pow(pdn / ps1, 1.0 / n)
                For s = 1 To n
                    mPsL(s) = If(mUPsSet(s), mUPs(s) + patm, ps1 * Math.Pow(r, s - 1))
                    mPdL(s) = If(mUPdSet(s), mUPd(s) + patm, ps1 * Math.Pow(r, s))
                Next
                EvalStages(n)
            Else
                ' Equal ratios to start (or the seeds given), then the interstage pressures move until
                ' every stage takes what the stage before delivers.
                Dim r As Double = Math.Pow(pdn / ps1, 1.0 / n)
                Dim lo As Double = Math.Min(ps1, pdn), hi As Double = Math.Max(ps1, pdn)
                For i = 1 To n - 1
                    If mGuess(i) > lo And mGuess(i) < hi Then mPdL(i) = mGuess(i) Else mPdL(i) = ps1 * Math.Pow(r, i)
                    mGuess(i) = 0
                Next
                mPsL(1) = ps1 : mPdL(n) = pdn
                For pass = 1 To 60
                    For i = 2 To n
                        mPsL(i) = mPdL(i - 1)
                    Next
                    EvalStages(n)
                    If n = 1 Then Exit For
                    converged = True
                    For i = 1 To n - 1
                        Dim supply As Double = mQ(i) + mModel.StageData(i).SideStreamVolumeIn - mModel.StageData(i).SideStreamVolumeOut
                        Dim demand As Double = mQ(i + 1)
                        Dim f As Double
                        If supply <= 0 And demand <= 0 Then
                            f = 1
                        ElseIf demand <= 0 Then
                            f = 1.25
                        ElseIf supply <= 0 Then
                            f = 0.8
                        Else
                            f = Math.Pow(supply / demand, 0.7)
                            f = Math.Max(0.8, Math.Min(1.25, f))
                        End If
                        If Math.Abs(f - 1) > 0.0001 Then converged = False
                        mPdL(i) = Math.Max(lo, Math.Min(hi, mPdL(i) * f))
                    Next
                    If converged Then Exit For
                Next
                If n > 1 Then
                    ' The last pass left the results of the pressures before the update.
                    For i = 2 To n
                        mPsL(i) = mPdL(i - 1)
                    Next
                    EvalStages(n)
                End If
            End If

            ' Unit power: stages, auxiliaries and the unit tuning polynomial.
            Dim ratioAll As Double = mPdL(n) / mPsL(1)
            Dim rs As Double = If(mModel.Frame.RatedSpeed > 0, mRpm / mModel.Frame.RatedSpeed, 1)
            For s = 1 To n
                mUnitBHP += mBHP(s)
            Next
            mUnitBHP = mUnitBHP * Poly(mUnitTune, 4, ratioAll)
            If mUnitBHP > 0 Then
                mUnitBHP += mModel.Frame.FixedAuxLoad + mModel.Frame.VarAuxLoad * Math.Pow(Math.Max(rs, 0), mModel.Frame.AuxLoadExponent)
            End If

            ' Rod loads and pin reversal of every throw.
            RodLoads(angleStep)

            ' Limit checks.
            Dim fr As FrameType = mModel.Frame
            Dim rg As RangesType = mModel.Ranges
            For c As Integer = 1 To NumberOfCylinders
                For e As Integer = 0 To 1
                    Dim st As EndState = mEnd(c, e)
                    If st.Mode = 1 Then
                        Dim ce As CylinderEndType = If(e = 0, mModel.Cylinders(c).HE, mModel.Cylinders(c).CE)
                        If ce.MWAP > 0 And st.Pdf - patm > ce.MWAP Then errors = errors Or 1UL
                        If ce.MaxDischargeTempF > 0 And st.Td > ce.MaxDischargeTempF Then errors = errors Or 4UL
                        If (fr.MinVE > 0 And st.VE < fr.MinVE) Or (fr.MinVEd > 0 And st.VEd < fr.MinVEd) Then errors = errors Or 256UL
                    End If
                Next
            Next
            For t As Integer = 1 To NumberOfThrows
                Dim th As ThrowType = mModel.Throws(t)
                If (th.MaxNRLTension > 0 And mPeakT(t) > th.MaxNRLTension) Or (th.MaxNRLCompression > 0 And mPeakC(t) > th.MaxNRLCompression) Then errors = errors Or 8UL
                If Not th.LeftBlank And mRpm > 0 And (mPeakT(t) > 0 Or mPeakC(t) > 0) Then
                    If mRevDeg(t) < fr.MinDegreesOfReversal Or mOppRatio(t) < fr.MinReversalOppForce Then errors = errors Or 64UL
                End If
            Next
            For s = 1 To n
                If mPdL(s) <= mPsL(s) Then errors = errors Or 512UL
                Dim ratio As Double = mPdF(s) / mPsF(s)
                If ratio < 1.1 Or ratio > 5 Then errors = errors Or 8192UL
            Next
            If mUnitBHP < rg.Torque.min * ACI_FindMaxAllowedBHP(mRpm) Then errors = errors Or 131072UL
            If Not converged Then errors = errors Or 262144UL
            If mQ(1) <= 0 Or pdn <= ps1 Then errors = errors Or Unrunnable
            If rangeChecks Then
                If OutOf(rg.Speed, mRpm) Then errors = errors Or 2UL
                If OutOf(rg.DischPressG, mPdN) Then errors = errors Or 16UL
                If OutOf(rg.SuctPressG, mPs1) Then errors = errors Or 32UL
                For s = 1 To n
                    If OutOf(rg.SuctTempF(s), mTs(s)) Then errors = errors Or 16384UL
                Next
            End If
            Return errors
        End Function

        ' Works out stages 1..n in order from the line pressures in mPsL / mPdL.
        Private Sub EvalStages(ByVal n As Integer)
            Dim patm As Double = AtmPress
            For s As Integer = 1 To n
                Dim sd As StageType = mModel.StageData(s)
                ' Suction temperature: Ts1, the cooler outlet, or the stage before's discharge less the drop.
                Dim ts As Double
                If s = 1 Then
                    ts = mTs1
                    sd.BaseTs = mTs1
                ElseIf mUTsSet(s) Then
                    ts = mUTs(s)
                    sd.BaseTs = ts
                ElseIf mModel.StageData(s - 1).GasCooledTemperatureF <> NoCooler Then
                    ts = mModel.StageData(s - 1).GasCooledTemperatureF
                    sd.BaseTs = ts
                Else
                    ts = mTd(s - 1) - sd.SuctTempFDrop
                    Dim prev As StageType = mModel.StageData(s - 1)
                    If prev.SideStreamVolumeIn > 0 And mQ(s - 1) > 0 Then
                        ts = (ts * mQ(s - 1) + prev.SideStreamTempFIn * prev.SideStreamVolumeIn) / (mQ(s - 1) + prev.SideStreamVolumeIn)
                    End If
                    sd.BaseTs = NoCooler
                End If
                mTs(s) = ts
                Dim tsR As Double = ts + 459.67
                If tsR < 1 Then tsR = 1

                ' Flange pressures after the piping drops.
                mPsF(s) = Math.Max(0.1, mPsL(s) * (1 - sd.PercentPressDropIntoThisStage) - sd.FixedPressDropIntoThisStage)
                mPdF(s) = Math.Max(0.1, mPdL(s) * (1 + sd.PercentPressDropOutofThisStage) + sd.FixedPressDropOutofThisStage)

                Dim k As Double = If(sd.KValue > 1, sd.KValue, 1.28)
                mK(s) = k
                Dim kexp As Double = (k - 1) / k
                Dim ratio As Double = Math.Max(1, mPdF(s) / mPsF(s))
                Dim zs As Double = Zfactor(s, mPsF(s), tsR)
                Dim zd As Double = Zfactor(s, mPdF(s), tsR * Math.Pow(ratio, kexp))
                If mUserPoint And sd.Zs > 0 Then zs = sd.Zs
                If mUserPoint And sd.Zd > 0 Then zd = sd.Zd
                mZs(s) = zs : mZd(s) = zd

                Dim capTune As Double = Poly(mLSTune, s, 0, ratio) * Poly(mUnitTune, 0, mPdL(n) / mPsL(1))
                Dim hpTune As Double = Poly(mLSTune, s, 4, ratio)
                Dim q As Double = 0, bhp As Double = 0, tdSum As Double = 0
                For c As Integer = 1 To NumberOfCylinders
                    Dim cyl As CylinderType = mModel.Cylinders(c)
                    If cyl.Stage = s Then
                        EvalEnd(c, 0, s, tsR, k, zs, zd)
                        EvalEnd(c, 1, s, tsR, k, zs, zd)
                        For e As Integer = 0 To 1
                            Dim st As EndState = mEnd(c, e)
                            st.Flow *= capTune * sd.PulsationAdjustmentCAP
                            st.BHP *= hpTune * sd.PulsationAdjustmentHP
                            q += st.Flow
                            bhp += st.BHP
                            tdSum += st.Flow * st.Td
                        Next
                    End If
                Next
                mQ(s) = q
                mBHP(s) = bhp
                If q > 0 Then
                    mTd(s) = tdSum / q
                Else
                    mTd(s) = tsR * Math.Pow(ratio, kexp) - 459.67
                End If
                If mUserPoint And mUTdSet(s) Then mTd(s) = sd.DischTempF
            Next
        End Sub

        ' One cylinder end of stage s.
        Private Sub EvalEnd(ByVal c As Integer, ByVal e As Integer, ByVal s As Integer, ByVal tsR As Double, ByVal k As Double, ByVal zs As Double, ByVal zd As Double)
            Dim cyl As CylinderType = mModel.Cylinders(c)
            Dim ce As CylinderEndType = If(e = 0, cyl.HE, cyl.CE)
            Dim st As EndState = mEnd(c, e)
            Dim fr As FrameType = mModel.Frame
            Dim stroke As Double = fr.Stroke
            st.Mode = 0 : st.Flow = 0 : st.BHP = 0 : st.VE = 0 : st.VEd = 0 : st.Acfm = 0
            st.Td = tsR - 459.67
            st.Area = Math.PI / 4 * (ce.BoreDiam * ce.BoreDiam - ce.RodDiam * ce.RodDiam)
            st.Psf = mPsF(s) : st.Pdf = mPdF(s) : st.Psc = st.Psf : st.Pdc = st.Pdf : st.K = k
            st.Disp = If(st.Area > 0 And stroke > 0, st.Area * stroke * mRpm / 1728, 0)  ' cfm
            If cyl.Omitted Or st.Area <= 0.000001 Or stroke <= 0 Then Exit Sub

            ' Clearance: the effective one (or the fixed one), plus an open head-end pocket.
            st.Clr = If(ce.EffectiveClr > 0, ce.EffectiveClr, ce.FixClr)
            If e = 0 And ce.VVP.Present Then st.Clr += ce.VVP.Volume * ce.VVP.PercentOpen / 100 / (st.Area * stroke)
            st.Clr = Math.Max(st.Clr, 0.000001)

            ' Valve loss: a fraction of the pressure that grows with the resistance factor, the gas
            ' density (SG) and the square of the mean piston speed.
            Dim sg As Double = If(mModel.StageData(s).SG > 0, mModel.StageData(s).SG, 0.65)
            Dim vp As Double = 2 * stroke * mRpm / 12 / 1000                    ' thousand ft/min
            Dim lossUnit As Double = 0.0025 * sg / 0.65 * vp * vp * ce.ValveLossAdjustment
            Dim unloaded As Boolean = ce.SuctValvesPerCorner <= 0 Or ce.DischValvesPerCorner <= 0
            If mCurLS >= 0 And mCurLS <= MaxLoadSteps Then
                Dim lc As LoadStepCylinderType = mModel.LoadSteps(mCurLS).Cylinders(c)
                If (e = 0 And lc.HEDeactivated) Or (e = 1 And lc.CEDeactivated) Then unloaded = True
            End If
            Dim mech As Double = If(fr.MechEfficiency > 0, fr.MechEfficiency, 0.95) * If(cyl.MechEffCyl > 0, cyl.MechEffCyl, 1)

            If Not ce.Activated Then
                st.Mode = 3                                                      ' vented, no work
                Exit Sub
            End If
            If unloaded Then
                ' Suction valves held open: gas is pushed in and out through them every stroke.
                st.Mode = 2
                Dim d As Double = Math.Min(0.5, ce.ResistanceFactor.SuctionDeactivated * lossUnit)
                st.BHP = 144 * st.Psf * st.Disp / 33000 * 2 * d * ce.ParasiticLossAdjustment / mech
                Exit Sub
            End If

            st.Mode = 1
            st.Psc = st.Psf * (1 - ce.PercentPressDropIntoThisEnd) - ce.FixedPressDropIntoThisEnd
            st.Pdc = st.Pdf * (1 + ce.PercentPressDropOutofThisEnd) + ce.FixedPressDropOutofThisEnd
            st.Psc *= 1 - Math.Min(0.5, ce.ResistanceFactor.SuctionActive * lossUnit)
            st.Pdc *= 1 + Math.Min(0.5, ce.ResistanceFactor.DischargeActive * lossUnit)
            st.Psc = Math.Max(st.Psc, 0.05)
            st.Pdc = Math.Max(st.Pdc, st.Psc)
            Dim rc As Double = st.Pdc / st.Psc
            Dim rk As Double = Math.Pow(rc, 1 / k)

            ' Volumetric efficiency with re-expansion of the clearance gas and ring slippage.
            Dim slip As Double = If(fr.EVincludesSlippage, 0.01 * rc, 0)
            Dim maxVE As Double = If(fr.MaxVolumetricEfficiency > 0, fr.MaxVolumetricEfficiency, 1)
            Dim veAdj As Double = If(fr.VEAdjustment > 0, fr.VEAdjustment, 1)
            st.VE = (maxVE - slip - st.Clr * (zs / zd * rk - 1)) * veAdj * If(cyl.NonLubeFactor > 0, cyl.NonLubeFactor, 1)
            If st.VE < 0 Then st.VE = 0
            st.VEd = st.VE * zd / zs / rk

            ' Capacity at the base conditions and adiabatic power.
            st.Acfm = st.Disp * st.VE
            st.Flow = st.Acfm * (st.Psc / fr.BasePressAbsForFlow) * (fr.BaseTempRForFlow / tsR) / zs * 1440 / 1000000.0 *
                      If(fr.FlowAdjustment > 0, fr.FlowAdjustment, 1) * ce.PulsationAdjustmentCAP * fr.PulsationAdjustmentCAP
            Dim kexp As Double = (k - 1) / k
            Dim gasHP As Double = 144 * st.Psc * st.Acfm / 33000 / kexp * (Math.Pow(rc, kexp) - 1) * (zs + zd) / (2 * zs)
            st.BHP = gasHP * If(fr.HPAdjustment > 0, fr.HPAdjustment, 1) * ce.PulsationAdjustmentHP * fr.PulsationAdjustmentHP / mech
            st.Td = tsR * Math.Pow(rc, kexp) + ce.TempAdder - 459.67
        End Sub

        ' Compressibility from the pseudo-critical point (short virial form); 1 without gas data.
        Private Function Zfactor(ByVal s As Integer, ByVal p As Double, ByVal tempR As Double) As Double
            Dim pc As Double = mModel.GasData(s).GasPCrit, tc As Double = mModel.GasData(s).GasTCrit
            If pc <= 0 Or tc <= 0 Then
                Dim gasSet As Integer = If(mAga(s - 1, 3) > 1, s - 1, 0)
                pc = mAga(gasSet, 9) : tc = mAga(gasSet, 10)
            End If
            If pc <= 0 Or tc <= 0 Or tempR <= 0 Then Return 1
            Dim tr As Double = tempR / tc
            Dim z As Double = 1 + (0.083 - 0.422 / Math.Pow(tr, 1.6)) * (p / pc) / tr
            Return Math.Max(0.3, Math.Min(1.2, z))
        End Function

        Private Shared Function Poly(ByVal c(,) As Double, ByVal row As Integer, ByVal first As Integer, ByVal x As Double) As Double
            Return c(row, first) + x * (c(row, first + 1) + x * (c(row, first + 2) + x * c(row, first + 3)))
        End Function

        Private Shared Function Poly(ByVal c() As Double, ByVal first As Integer, ByVal x As Double) As Double
            Return c(first) + x * (c(first + 1) + x * (c(first + 2) + x * c(first + 3)))
        End Function

        Private Shared Function OutOf(ByVal range As MinMaxType, ByVal value As Double) As Boolean
            If range.max <= range.min Then Return False
            Return value < range.min Or value > range.max
        End Function

        Private Shared Function Clamp(ByVal value As Integer, ByVal low As Integer, ByVal high As Integer) As Integer
            Return Math.Max(low, Math.Min(high, value))
        End Function

#End Region

#Region "Crank angle: PV cards and rod loads"

        ' Stroke fraction from head-end dead centre at a crank angle (degrees).
        Private Function Travel(ByVal angle As Double) As Double
            Dim a As Double = angle * Math.PI / 180
            Dim fr As FrameType = mModel.Frame
            If fr.ConnRodLength <= fr.Stroke / 2 Or fr.Stroke <= 0 Then Return 0.5 * (1 - Math.Cos(a))
            Dim r As Double = fr.ConnRodLength / fr.Stroke
            Dim sn As Double = Math.Sin(a)
            Return 0.5 * (1 - Math.Cos(a)) + r - Math.Sqrt(r * r - 0.25 * sn * sn)
        End Function

        ' Absolute pressure in one end at a crank angle; x is the stroke fraction travelled.
        Private Function EndPressure(ByVal st As EndState, ByVal isHead As Boolean, ByVal angle As Double, ByVal x As Double) As Double
            Select Case st.Mode
                Case 1
                    Dim a As Double = angle Mod 360
                    If a < 0 Then a += 360
                    Dim v As Double = st.Clr + If(isHead, x, 1 - x)              ' volume / swept volume
                    ' Head end expands during 0-180 and compresses during 180-360; the crank end the other way round.
                    If (a <= 180) = isHead Then
                        Return Math.Max(st.Psc, st.Pdc * Math.Pow(st.Clr / v, st.K))
                    Else
                        Return Math.Min(st.Pdc, st.Psc * Math.Pow((st.Clr + 1) / v, st.K))
                    End If
                Case 2
                    Return st.Psf
                Case Else
                    Return AtmPress
            End Select
        End Function

        ' Gas rod load of a throw at a crank angle, lbf, tension positive.
        Private Function GasForce(ByVal t As Integer, ByVal angle As Double, ByVal x As Double) As Double
            Dim patm As Double = AtmPress
            Dim f As Double = 0
            For c As Integer = 1 To NumberOfCylinders
                Dim cyl As CylinderType = mModel.Cylinders(c)
                If cyl.ThrowNumber = t And Not cyl.Omitted Then
                    Dim he As EndState = mEnd(c, 0), ce As EndState = mEnd(c, 1)
                    If ce.Mode <> 0 Then f += (EndPressure(ce, False, angle, x) - patm) * ce.Area
                    If he.Mode <> 0 Then f -= (EndPressure(he, True, angle, x) - patm) * he.Area
                End If
            Next
            Return f
        End Function

        ' Inertia rod load per rpm^2 for a reciprocating weight, lbf/rpm^2, tension at 0 degrees.
        Private Function InertiaPerRpm2(ByVal weight As Double, ByVal angle As Double) As Double
            Dim fr As FrameType = mModel.Frame
            Dim a As Double = angle * Math.PI / 180
            Dim lambda As Double = If(fr.ConnRodLength > fr.Stroke / 2, fr.Stroke / 2 / fr.ConnRodLength, 0)
            Return weight / 32.174 * (fr.Stroke / 24) * (Math.PI / 30) ^ 2 * (Math.Cos(a) + lambda * Math.Cos(2 * a))
        End Function

        ' Peak combined loads (reciprocating weight) and pin reversal (reversal weight) of every throw.
        Private Sub RodLoads(ByVal angleStep As Integer)
            Dim fr As FrameType = mModel.Frame
            Dim rpm2 As Double = mRpm * mRpm
            If fr.ConnRodLength <> mGeoL Or fr.Stroke <> mGeoS Then
                mGeoL = fr.ConnRodLength : mGeoS = fr.Stroke
                For a As Integer = 0 To 360
                    mTravel(a) = Travel(a)
                    mInert(a) = InertiaPerRpm2(1, a)
                Next
            End If
            For t As Integer = 1 To MaxThrows
                mPeakT(t) = 0 : mPeakC(t) = 0 : mRevDeg(t) = 0 : mOppRatio(t) = 0
                If t > NumberOfThrows Then Continue For
                Dim th As ThrowType = mModel.Throws(t)
                mInertiaW(t) = th.ReciprocatingWeights
                Dim revT As Double = 0, revC As Double = 0, revPkT As Double = 0, revPkC As Double = 0
                For a As Integer = 0 To 359 Step angleStep
                    Dim gas As Double = GasForce(t, a, mTravel(a))
                    Dim f As Double = gas + th.ReciprocatingWeights * mInert(a) * rpm2
                    If f > mPeakT(t) Then mPeakT(t) = f
                    If -f > mPeakC(t) Then mPeakC(t) = -f
                    Dim fr2 As Double = gas + th.ReversalWeight * mInert(a) * rpm2
                    If fr2 >= 0 Then
                        revT += angleStep
                        If fr2 > revPkT Then revPkT = fr2
                    Else
                        revC += angleStep
                        If -fr2 > revPkC Then revPkC = -fr2
                    End If
                Next
                mRevDeg(t) = Math.Min(revT, revC)
                If Math.Max(revPkT, revPkC) > 0 Then mOppRatio(t) = Math.Min(revPkT, revPkC) / Math.Max(revPkT, revPkC)
            Next
        End Sub

        ''' <summary>Head-end and crank-end pressures (psig) of ACI_CylinderToGraph at a crank angle.</summary>
        Public Sub RetrievePVData(ByVal angle As Double, ByRef headEndPsig As Single, ByRef crankEndPsig As Single)
            Dim c As Integer = mCylToGraph
            headEndPsig = 0 : crankEndPsig = 0
            If c < 1 Or c > NumberOfCylinders Or Not mSolved Then Exit Sub
            Dim x As Double = Travel(angle)
            headEndPsig = CSng(EndPressure(mEnd(c, 0), True, angle, x) - AtmPress)
            crankEndPsig = CSng(EndPressure(mEnd(c, 1), False, angle, x) - AtmPress)
        End Sub

        Private Function GraphThrow() As Integer
            Dim t As Integer = Math.Abs(mThrowToGraph)
            If t < 1 Or t > NumberOfThrows Or Not mSolved Then Return 0
            Return t
        End Function

        ''' <summary>Gas rod load (lbf, tension positive) of ACI_ThrowToGraph; -999999 when there is none.</summary>
        Public Function ACI_GasForcesGraphThrow(ByVal angle As Double) As Double
            Dim t As Integer = GraphThrow()
            If t = 0 Then Return -999999
            Return GasForce(t, angle, Travel(angle))
        End Function

        ''' <summary>Inertia rod load per rpm squared (lbf/rpm^2) of ACI_ThrowToGraph with the weight of the last solve.</summary>
        Public Function ACI_InertiaForcesGraphThrow(ByVal angle As Double) As Double
            Dim t As Integer = GraphThrow()
            If t = 0 Then Return 0
            Return InertiaPerRpm2(mInertiaW(t), angle)
        End Function

#End Region

#Region "Results"

        ''' <summary>
        ''' Stage results: 1 Ps psig, 2 Pd psig, 3 specified suction temperature degF (99999 when it
        ''' follows from the stage before), 4 Td degF, 5 Zs, 6 Zd, 7 K, 8 flange pressure ratio,
        ''' 9 flow MMscfd, 10 BHP, 21 Ts degF, 22 Pd at flange psia, 26 Ps at flange psia.
        ''' </summary>
        Public Function StageInfo(ByVal stage As Integer, ByVal column As Integer) As Double
            If stage < 1 Or stage > NumberOfStages Then Return 0
            Dim patm As Double = AtmPress
            Select Case column
                Case 1 : Return If(mSolved, mPsL(stage) - patm, 0)
                Case 2 : Return If(mSolved, mPdL(stage) - patm, 0)
                Case 3 : Return mModel.StageData(stage).BaseTs
                Case 4 : Return mTd(stage)
                Case 5 : Return mZs(stage)
                Case 6 : Return mZd(stage)
                Case 7 : Return If(mK(stage) > 0, mK(stage), mModel.StageData(stage).KValue)
                Case 8 : Return If(mPsF(stage) > 0, mPdF(stage) / mPsF(stage), 0)
                Case 9 : Return mQ(stage)
                Case 10 : Return mBHP(stage)
                Case 21 : Return mTs(stage)
                Case 22 : Return mPdF(stage)
                Case 26 : Return mPsF(stage)
            End Select
            Return 0
        End Function

        Public Function HECylinderInfo(ByVal cylinder As Integer, ByVal column As Integer) As Double
            Return CylinderInfo(cylinder, 0, column)
        End Function

        Public Function CECylinderInfo(ByVal cylinder As Integer, ByVal column As Integer) As Double
            Return CylinderInfo(cylinder, 1, column)
        End Function

        ' Cylinder-end results: 1 Ps psig, 2 Pd psig (flange), 3 Td degF, 4 flow MMscfd, 5 BHP,
        ' 6 suction VE, 7 discharge VE, 8 acfm, 20 0 when the end is there and does not compress
        ' (an omitted cylinder has no end to deactivate), 26 swept volume
        ' per stroke in3 (above 0 when the end exists), 33 maximum discharge temperature degF, 40-43 the resistance
        ' factors (suction/discharge, active/deactivated), 44 clearance in use in percent, 45 percent
        ' pressure drop: into the end for the head end, out of the end for the crank end (as the
        ' dynamic-analysis screen reads them).
        Private Function CylinderInfo(ByVal c As Integer, ByVal e As Integer, ByVal column As Integer) As Double
            If c < 1 Or c > NumberOfCylinders Then Return 0
            Dim ce As CylinderEndType = If(e = 0, mModel.Cylinders(c).HE, mModel.Cylinders(c).CE)
            Dim st As EndState = mEnd(c, e)
            Dim patm As Double = AtmPress
            Select Case column
                Case 1 : Return If(st.Mode = 0, 0, st.Psf - patm)
                Case 2 : Return If(st.Mode = 0, 0, st.Pdf - patm)
                Case 3 : Return If(st.Mode = 0, 0, st.Td)
                Case 4 : Return st.Flow
                Case 5 : Return st.BHP
                Case 6 : Return st.VE
                Case 7 : Return st.VEd
                Case 8 : Return st.Acfm
                Case 20 : Return If(st.Mode = 1 Or mModel.Cylinders(c).Omitted, 1, 0)
                Case 26 : Return If(mModel.Cylinders(c).Omitted, 0, Math.Max(0, Math.PI / 4 * (ce.BoreDiam ^ 2 - ce.RodDiam ^ 2) * mModel.Frame.Stroke))
                Case 33 : Return ce.MaxDischargeTempF
                Case ACI_InputConstantEnum._ACI_CylEndResFactSuctAct1 : Return ce.ResistanceFactor.SuctionActive
                Case ACI_InputConstantEnum._ACI_CylEndResFactSuctDeact1 : Return ce.ResistanceFactor.SuctionDeactivated
                Case ACI_InputConstantEnum._ACI_CylEndResFactDischAct1 : Return ce.ResistanceFactor.DischargeActive
                Case ACI_InputConstantEnum._ACI_CylEndResFactDischDiact1 : Return ce.ResistanceFactor.DischargeDeactivated
                Case ACI_InputConstantEnum._ACI_CylEndEffClr1 : Return 100 * If(ce.EffectiveClr > 0, ce.EffectiveClr, ce.FixClr)
                Case ACI_InputConstantEnum._ACI_CylEndEffVol3 : Return 100 * If(e = 0, ce.PercentPressDropIntoThisEnd, ce.PercentPressDropOutofThisEnd)
            End Select
            Return 0
        End Function

        ''' <summary>
        ''' Throw results: 11 peak combined tension, 12 peak combined compression (positive), 13 degrees
        ''' of pin reversal, 14 opposing-force ratio, 15 compression limit, 16 tension limit (lbf),
        ''' 22 reciprocating weight, 23 reversal weight (lb), 128 head-end and 133 crank-end cylinder slot.
        ''' </summary>
        Public Function ThrowInfo(ByVal throwNumber As Integer, ByVal column As Integer) As Double
            If throwNumber < 1 Or throwNumber > NumberOfThrows Then Return 0
            Dim th As ThrowType = mModel.Throws(throwNumber)
            Select Case column
                Case 11 : Return mPeakT(throwNumber)
                Case 12 : Return mPeakC(throwNumber)
                Case 13 : Return mRevDeg(throwNumber)
                Case 14 : Return mOppRatio(throwNumber)
                Case 15 : Return th.MaxNRLCompression
                Case 16 : Return th.MaxNRLTension
                Case 22 : Return th.ReciprocatingWeights
                Case 23 : Return th.ReversalWeight
                Case 128 : Return th.CylHEID
                Case 133 : Return th.CylCEID
            End Select
            Return 0
        End Function

        ''' <summary>
        ''' Operating ranges: row 1 columns 1/2 Ps psig, 3/4 Pd psig, 5/6 speed rpm, 7/8 torque fraction,
        ''' 9/10 ambient degF (min/max); row s columns 11/12 suction temperature range of stage s.
        ''' </summary>
        Public Function RangeInfo(ByVal row As Integer, ByVal column As Integer) As Double
            Dim rg As RangesType = mModel.Ranges
            If column = 11 Or column = 12 Then
                If row < 1 Or row > MaxStages Then Return 0
                Return If(column = 11, rg.SuctTempF(row).min, rg.SuctTempF(row).max)
            End If
            If row <> 1 Then Return 0
            Select Case column
                Case 1 : Return rg.SuctPressG.min
                Case 2 : Return rg.SuctPressG.max
                Case 3 : Return rg.DischPressG.min
                Case 4 : Return rg.DischPressG.max
                Case 5 : Return rg.Speed.min
                Case 6 : Return rg.Speed.max
                Case 7 : Return rg.Torque.min
                Case 8 : Return rg.Torque.max
                Case 9 : Return rg.AmbientTempF.min
                Case 10 : Return rg.AmbientTempF.max
            End Select
            Return 0
        End Function

        ''' <summary>Capacity of a stage's cylinders, MMscfd.</summary>
        Public Function ACI_FlowPerStage(ByVal stage As Integer) As Double
            If stage < 1 Or stage > NumberOfStages Then Return 0
            Return mQ(stage)
        End Function

        ''' <summary>Flow a stage passes on, after the sidestreams that follow it, MMscfd.</summary>
        Public Function ACI_CompressorFlow(ByVal stage As Integer) As Double
            If stage < 1 Or stage > NumberOfStages Then Return 0
            If stage = NumberOfStages Then Return mQ(stage)
            Return mQ(stage) + mModel.StageData(stage).SideStreamVolumeIn - mModel.StageData(stage).SideStreamVolumeOut
        End Function

        ''' <summary>Power of a stage, or of the whole unit for -999, HP.</summary>
        Public Function ACI_BHPPerCompressor(ByVal stage As Integer) As Double
            If stage = -999 Then Return mUnitBHP
            If stage < 1 Or stage > NumberOfStages Then Return 0
            Return mBHP(stage)
        End Function

        Public Function ACI_BHPPerCylinder(ByVal cylinder As Integer) As Double
            If cylinder < 1 Or cylinder > NumberOfCylinders Then Return 0
            Return mEnd(cylinder, 0).BHP + mEnd(cylinder, 1).BHP
        End Function

        Public Function ACI_SinglePointUnitBHP() As Double
            Return mUnitBHP
        End Function

        Public Function ACI_OneVLineYBHP(ByVal loadStep As Integer) As Double
            If loadStep < 1 Or loadStep > NumberOfLoadSteps Then Return 0
            Return mLSBHP(loadStep)
        End Function

        Public Function ACI_OneVLineYErrors(ByVal loadStep As Integer) As ULong
            If loadStep < 1 Or loadStep > NumberOfLoadSteps Then Return 0
            Return mLSErr(loadStep)
        End Function

#End Region

#Region "Model getters"

        Public Function ACI_FrameBHPLimitPerThrow() As Double
            Return mModel.Frame.BHPLimitPerThrow
        End Function

        Public Function ACI_FrameConnRodLength() As Double
            Return mModel.Frame.ConnRodLength
        End Function

        Public Function ACI_FrameStroke() As Double
            Return mModel.Frame.Stroke
        End Function

        Public Function ACI_FrameRatedSpeed() As Double
            Return mModel.Frame.RatedSpeed
        End Function

        Public ReadOnly Property ACI_FrameMinDegreesOfReversal() As Double
            Get
                Return mModel.Frame.MinDegreesOfReversal
            End Get
        End Property

        Private Function Cyl(ByVal cylinder As Integer) As CylinderType
            If cylinder < 1 Or cylinder > NumberOfCylinders Then Return Nothing
            Return mModel.Cylinders(cylinder)
        End Function

        Public Function ACI_CylinderStage(ByVal cylinder As Integer) As Integer
            Dim c As CylinderType = Cyl(cylinder)
            Return If(c Is Nothing, 0, c.Stage)
        End Function

        Public Function ACI_CylinderRefStage(ByVal cylinder As Integer) As Integer
            Dim c As CylinderType = Cyl(cylinder)
            Return If(c Is Nothing, 0, c.RefStage)
        End Function

        Public Function ACI_CylinderIsTandem(ByVal cylinder As Integer) As Boolean
            Dim c As CylinderType = Cyl(cylinder)
            Return c IsNot Nothing AndAlso c.IsTandem
        End Function

        Public Function ACI_CylindersOmitted(ByVal cylinder As Integer) As Boolean
            Dim c As CylinderType = Cyl(cylinder)
            Return c IsNot Nothing AndAlso c.Omitted
        End Function

        Public Function ACI_CylindersThrowNum(ByVal cylinder As Integer) As Integer
            Dim c As CylinderType = Cyl(cylinder)
            Return If(c Is Nothing, 0, c.ThrowNumber)
        End Function

        ''' <summary>An omitted cylinder (a blank throw's slot) has no pocket, whatever its slot last held.</summary>
        Public Function VVPpresent(ByVal cylinder As Integer) As Boolean
            Dim c As CylinderType = Cyl(cylinder)
            Return c IsNot Nothing AndAlso Not c.Omitted AndAlso c.HE.VVP.Present
        End Function

        ''' <summary>Head-end pocket opening as a fraction.</summary>
        Public Function ACI_VVPPercentOpen(ByVal cylinder As Integer) As Double
            Dim c As CylinderType = Cyl(cylinder)
            Return If(c Is Nothing, 0, c.HE.VVP.PercentOpen / 100)
        End Function

        Public Function ACI_ThrowLeftBlank(ByVal throwNumber As Integer) As Boolean
            If throwNumber < 1 Or throwNumber > NumberOfThrows Then Return False
            Return mModel.Throws(throwNumber).LeftBlank
        End Function

        Public Function ACI_ThrowsMaxNRLTension(ByVal throwNumber As Integer) As Double
            If throwNumber < 1 Or throwNumber > NumberOfThrows Then Return 0
            Return mModel.Throws(throwNumber).MaxNRLTension
        End Function

        Public Function ACI_ThrowsMaxNRLCompression(ByVal throwNumber As Integer) As Double
            If throwNumber < 1 Or throwNumber > NumberOfThrows Then Return 0
            Return mModel.Throws(throwNumber).MaxNRLCompression
        End Function

        Public Function ACI_LoadStepActive(ByVal loadStep As Integer) As Boolean
            If loadStep < 1 Or loadStep > NumberOfLoadSteps Then Return False
            Return mModel.LoadSteps(loadStep).Active
        End Function

        ''' <summary>Colour of a load step's curve as a COLORREF (low byte red).</summary>
        Public Function ACI_LoadStepColor(ByVal loadStep As Integer) As Integer
            Dim palette() As Integer = {&H808080, &HFF0000, &H8000, &HFF, &H808000, &H800080, &H8080, &H4080FF, &HFF8000, &H80FF, &H404040}
            If loadStep < 0 Or loadStep > MaxLoadSteps Then Return 0
            Return palette(loadStep)
        End Function

        ''' <summary>The other cylinder slot of a tandem throw, 0 when the cylinder is not tandem.</summary>
        Public Function ACI_LoadStepsCylTandemID(ByVal loadStep As Integer, ByVal cylinder As Integer) As Integer
            Dim c As CylinderType = Cyl(cylinder)
            If c Is Nothing OrElse Not c.IsTandem Then Return 0
            For other As Integer = 1 To NumberOfCylinders
                If other <> cylinder And mModel.Cylinders(other).IsTandem And mModel.Cylinders(other).ThrowNumber = c.ThrowNumber Then Return other
            Next
            Return 0
        End Function

        ''' <summary>Gas information: 0 gives the gas model (Z_Option).</summary>
        Public Function GetGasInfo(ByVal item As Integer) As Double
            If item = 0 Then Return mModel.Z_Option
            Return 0
        End Function

#End Region

#Region "Performance map"

        ' Nothing in the program fills the map yet; the arrays keep what is written into them.

        ''' <summary>Map header: (2,0)/(3,0) x range, (4,0)/(5,0) power range, (6,0)/(7,0) flow range.</summary>
        Public Function ACI_FullMap(ByVal item As Integer, ByVal column As Integer) As Double
            If item < 0 Or item > 7 Or column <> 0 Then Return 0
            Return mFullMap(item, 0)
        End Function

        Public Function ACI_FullMapYBHP(ByVal point As Integer, ByVal loadStep As Integer) As Double
            If point < 0 Or point > MapPoints Or loadStep < 0 Or loadStep > MaxLoadSteps Then Return 0
            Return mMapBHP(point, loadStep)
        End Function

        Public Function ACI_FullMapYFlow(ByVal point As Integer, ByVal loadStep As Integer) As Double
            If point < 0 Or point > MapPoints Or loadStep < 0 Or loadStep > MaxLoadSteps Then Return 0
            Return mMapFlow(point, loadStep)
        End Function

        Public Sub ACI_SetFullMapYBHP(ByVal point As Integer, ByVal loadStep As Integer, ByVal value As Double)
            If point >= 0 And point <= MapPoints And loadStep >= 0 And loadStep <= MaxLoadSteps Then mMapBHP(point, loadStep) = value
        End Sub

        Public Sub ACI_SetFullMapYFlow(ByVal point As Integer, ByVal loadStep As Integer, ByVal value As Double)
            If point >= 0 And point <= MapPoints And loadStep >= 0 And loadStep <= MaxLoadSteps Then mMapFlow(point, loadStep) = value
        End Sub

#End Region

#Region "Error text and safety-map letters"

        Private Shared ReadOnly ErrorText() As String = {
            "High Pd (MAWP)", "Speed out of range", "High Td", "Rod load", "Pd out of range", "Ps out of range",
            "Pin non-reversal", "", "Low VE", "Blow-through", "", "", "", "Stage ratio", "Ts out of range", "", "",
            "Low load", "Interstage balance", "", "", "", "Unrunnable"}
        Private Shared ReadOnly ErrorLetter As String = "PLTRLLX?VB???LL??LL???U"

        ''' <summary>Short English text of error bits ("None" for 0).</summary>
        Public Function BriefEnglishErrors(ByVal errors As ULong) As String
            If errors = 0 Then Return "None"
            Dim text As String = ""
            For b As Integer = 0 To 63
                If (errors And (1UL << b)) <> 0 Then
                    Dim item As String = If(b < ErrorText.Length AndAlso ErrorText(b) <> "", ErrorText(b), "Error bit " & (1UL << b).ToString())
                    text &= If(text = "", "", ", ") & item
                End If
            Next
            Return text
        End Function

        ''' <summary>
        ''' Adds the legend letters of error bits to a safety-map cell (each letter once): -1 = O overload,
        ''' P, T, R, X, V, B by bit, L for the range and ratio bits, U for anything else.
        ''' </summary>
        Public Function ACI_UpdateSafetyFlag(ByVal flags As String, ByVal code As Long) As String
            If flags Is Nothing Then flags = ""
            If code = -1 Then Return If(flags.Contains("O"), flags, flags & "O")
            Dim bits As ULong = CULng(code And Long.MaxValue)
            For b As Integer = 0 To 62
                If (bits And (1UL << b)) <> 0 Then
                    Dim letter As String = If(b < ErrorLetter.Length, ErrorLetter.Substring(b, 1), "U")
                    If letter = "?" Then letter = "U"
                    If Not flags.Contains(letter) Then flags &= letter
                End If
            Next
            Return flags
        End Function

#End Region

#Region "AGA8 gas properties"

        ' Component data, slot r (0..20) = row r of the gas-composition grid, in the order agreed with
        ' the UnitConversion stand-in: methane, nitrogen, CO2, ethane, propane, water, H2S, hydrogen, CO,
        ' oxygen, i-butane, n-butane, i-pentane, n-pentane, n-hexane, n-heptane, n-octane, n-nonane,
        ' n-decane, helium, argon (slot 21 is not used).
        ' Molar mass, critical temperature degR, critical pressure psia, ideal-gas Cp at 300 K and its
        ' slope (J/mol-K and J/mol-K^2).
        Private Shared ReadOnly CompMW() As Double = {16.043, 28.013, 44.01, 30.07, 44.097, 18.015, 34.082, 2.016, 28.01, 31.999, 58.123, 58.123, 72.15, 72.15, 86.177, 100.204, 114.231, 128.258, 142.285, 4.003, 39.948}
        Private Shared ReadOnly CompTc() As Double = {343.0, 227.2, 547.4, 549.6, 665.7, 1164.8, 672.1, 59.8, 239.3, 278.2, 734.1, 765.3, 828.8, 845.4, 913.3, 972.5, 1023.9, 1070.4, 1111.8, 9.3, 272.0}
        Private Shared ReadOnly CompPc() As Double = {667.0, 492.5, 1069.5, 706.6, 615.4, 3200.1, 1300.0, 188.1, 507.5, 731.4, 527.9, 550.6, 490.4, 488.8, 436.9, 396.8, 360.7, 331.8, 305.2, 33.0, 705.6}
        Private Shared ReadOnly CompCp300() As Double = {35.7, 29.1, 37.1, 52.5, 73.6, 33.6, 34.2, 28.8, 29.1, 29.4, 97.0, 98.5, 119.0, 120.0, 143.0, 166.0, 189.0, 212.0, 235.0, 20.8, 20.8}
        Private Shared ReadOnly CompCpSlope() As Double = {0.0545, 0.0025, 0.0375, 0.1275, 0.197, 0.008, 0.0145, 0.0025, 0.0035, 0.0085, 0.265, 0.2525, 0.325, 0.315, 0.375, 0.435, 0.495, 0.555, 0.615, 0, 0}

        ''' <summary>
        ''' Mole-fraction sums of a composition (slots 0..20) for a stage; the results go to gas set
        ''' stage-1 of ACI_AGAGases: 1 sum of the fractions given, 2 SG, 3 K at 60 degF, 4-7 a0..d0 of
        ''' Cp = a0 + b0 T + c0 T^2 + d0 T^3 (BTU/lbmol-R, T in degR), 8 molar mass, 9 pseudo-critical
        ''' pressure psia, 10 pseudo-critical temperature degR, 11 Cp at 60 degF, 12 Z at base conditions.
        ''' Fractions are normalised; an all-zero composition gives zeros (SG 0).
        ''' </summary>
        Public Sub ACI_SetupAGA8(ByVal gases() As Double, ByVal stage As Integer)
            Dim gasSet As Integer = stage - 1
            If gasSet < 0 Or gasSet > 5 Or gases Is Nothing Then Exit Sub
            Dim sum As Double = 0
            Dim r As Integer
            For r = 0 To Math.Min(20, gases.Length - 1)
                If gases(r) > 0 Then sum += gases(r)
            Next
            For col As Integer = 1 To 13
                mAga(gasSet, col) = 0
            Next
            For r = 0 To 21
                mAgaUsed(gasSet, r) = 0
            Next
            mAga(gasSet, 1) = sum
            If sum <= 0 Then Exit Sub
            Dim mw, tc, pc, a0, b0, x As Double
            For r = 0 To Math.Min(20, gases.Length - 1)
                x = If(gases(r) > 0, gases(r) / sum, 0)
                mAgaUsed(gasSet, r + 1) = x
                mw += x * CompMW(r)
                tc += x * CompTc(r)
                pc += x * CompPc(r)
                ' J/mol-K to BTU/lbmol-R is 0.238846; the slope per K becomes per R with /1.8.
                Dim slope As Double = CompCpSlope(r) * 0.238846 / 1.8
                b0 += x * slope
                a0 += x * (CompCp300(r) * 0.238846 - slope * 540.0)
            Next
            Dim cp60 As Double = a0 + b0 * 519.67
            mAga(gasSet, 2) = mw / 28.9625
            mAga(gasSet, 3) = cp60 / (cp60 - Rgas)
            mAga(gasSet, 4) = a0
            mAga(gasSet, 5) = b0
            mAga(gasSet, 6) = 0
            mAga(gasSet, 7) = 0
            mAga(gasSet, 8) = mw
            mAga(gasSet, 9) = pc
            mAga(gasSet, 10) = tc
            mAga(gasSet, 11) = cp60
            Dim tr As Double = mModel.Frame.BaseTempRForFlow / tc
            mAga(gasSet, 12) = 1 + (0.083 - 0.422 / Math.Pow(tr, 1.6)) * (mModel.Frame.BasePressAbsForFlow / pc) / tr
        End Sub

        Public Function ACI_AGAGases(ByVal gasSet As Integer, ByVal column As Integer) As Double
            If gasSet < 0 Or gasSet > 5 Or column < 0 Or column > 13 Then Return 0
            Return mAga(gasSet, column)
        End Function

        Public Sub ACI_SetAGAGases(ByVal gasSet As Integer, ByVal column As Integer, ByVal value As Double)
            If gasSet >= 0 And gasSet <= 5 And column >= 0 And column <= 13 Then mAga(gasSet, column) = value
        End Sub

        ''' <summary>Mole fraction of component 1..21 (slot 0..20) of a gas set.</summary>
        Public Sub ACI_SetAGA8GasesGasesUsed(ByVal gasSet As Integer, ByVal component As Integer, ByVal value As Double)
            If gasSet >= 0 And gasSet <= 5 And component >= 0 And component <= 21 Then mAgaUsed(gasSet, component) = value
        End Sub

#End Region


        ''' <summary>Sweeps Ps (or Pd) over its range and stores the load and flow of each active load step: the map the curves draw.</summary>
        Public Sub ACI_CalcFullMap(ByVal sweepPd As Boolean)
            Dim rg As RangesType = mModel.Ranges
            Dim xmin As Double = If(sweepPd, rg.DischPressG.min, rg.SuctPressG.min)
            Dim xmax As Double = If(sweepPd, rg.DischPressG.max, rg.SuctPressG.max)
            Dim savePs As Double = mPs1, savePd As Double = mPdN, saveLS As Integer = mCurLS
            Dim bmin As Double = 1.0E+300, bmax As Double = -1.0E+300, fmin As Double = 1.0E+300, fmax As Double = -1.0E+300
            Dim errors As ULong
            For i As Integer = 0 To MapPoints
                Dim x As Double = xmin + i * (xmax - xmin) / MapPoints
                If sweepPd Then mPdN = x Else mPs1 = x
                For ls As Integer = 1 To MaxLoadSteps
                    If ls <= NumberOfLoadSteps AndAlso mModel.LoadSteps(ls).Active Then
                        ACI_ImplementLoadStepClrs(ls)
                        errors = Solve(10, True)
                        Dim flow As Double = mQ(1), bhp As Double = mUnitBHP
                        If (errors And Unrunnable) <> 0 Then flow = -Math.Abs(flow)
                        If (errors And Unrunnable) <> 0 And Not mAllowUnrunables Then bhp = CutValue
                        mMapBHP(i, ls) = bhp : mMapFlow(i, ls) = flow
                        If bhp <> CutValue Then bmin = Math.Min(bmin, bhp) : bmax = Math.Max(bmax, bhp)
                        fmin = Math.Min(fmin, Math.Abs(flow)) : fmax = Math.Max(fmax, Math.Abs(flow))
                    Else
                        mMapBHP(i, ls) = CutValue : mMapFlow(i, ls) = CutValue
                    End If
                Next
            Next
            If bmax < bmin Then bmin = 0 : bmax = 0
            If fmax < fmin Then fmin = 0 : fmax = 0
            mFullMap(0, 0) = If(sweepPd, 1, 0) : mFullMap(1, 0) = MapPoints + 1
            mFullMap(2, 0) = xmin : mFullMap(3, 0) = xmax
            mFullMap(4, 0) = 0 : mFullMap(5, 0) = Math.Max(bmax, mModel.Frame.MaxAllowedBHP) * 1.1
            mFullMap(6, 0) = 0 : mFullMap(7, 0) = fmax * 1.1
            mPs1 = savePs : mPdN = savePd
            ACI_ImplementLoadStepClrs(saveLS)
        End Sub

    End Class

End Namespace
