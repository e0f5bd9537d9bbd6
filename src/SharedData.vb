' Module-level globals and helpers shared across the application: the open OLE DB connection, the
' current Project with its frame and per-throw cylinder data, the kernel control, the unit label
' strings and the warning limits. Most helpers read or change these globals instead of taking
' parameters. The lookup functions (GetStroke, GetBore, GetMawp and similar) return a nonzero
' override stored in Project when one is set, and otherwise query Database by the stored id.
' Database must therefore be open, and Project.Cylinders filled, before those helpers or
' ResetCylinder run. The other helpers cover grid drawing and point mapping, screen capture,
' redraw suspension, and altitude and pressure conversion that depends on KernelControl.OEMID.
Imports System.Data.OleDb
Imports System.Resources
Imports UnitConversion

Module SharedData

    ''' <summary>
    ''' Shared by every query helper below; each one builds an OleDbDataAdapter on this connection,
    ''' so it must be set before any lookup runs.
    ''' </summary>
    Public Database As OleDbConnection
    ''' <summary>
    ''' A structure held in a module field, so members can be assigned in place, as in
    ''' Project.Cylinders(i).HeStage = 0 or Project.FrameSpec.FrameId = n.
    ''' </summary>
    Public Project As Project2
    ''' <summary>
    ''' Created when the module is first used; PressureToAltitude and AltitudeToPressure choose
    ''' their formula from its OEMID, and BuildStageTemperatureReport reads its stage table.
    ''' </summary>
    Public KernelControl As New eRCM_Kernel.eRCM_KernelControl
    Public ProjectName As String
    Public UserSetupFile As String
    Public DataFolder As String
    Public ReportDirectory As String
    Public ShowWarnings As Boolean
    Public UseMetricUnits As Boolean
    Public IsDirty As Boolean
    Public BarometricPressure As Single
    Public IsLoaded As Boolean
    Public ShowGrid As Boolean
    Public ShowDimensions As Boolean
    Public IsPrinting As Boolean
    ''' <summary>
    ''' World units per pixel, written only by ScaleGraphics. Example: 400 pixels spanning 0 to 100
    ''' gives 0.25.
    ''' </summary>
    Public ScaleX As Single
    Public ScaleY As Single
    Public SelectedCylinderId As Integer
    Public CylinderMatrix(,) As Single
    Public IsReady As Boolean
    Public SelectedEngine As String
    Public EngineModel As String
    ''' <summary>
    ''' Pi divided by four, so QuarterPi * d * d is the area of a circle of diameter d.
    ''' </summary>
    Public Const QuarterPi As Single = 0.7853982F
    ' dim a global Reverse Polish Notation object for autocomplete decimal calculator
    Public Calculator As SubSystems.RP.Rpn
    Public ReportDocument As PDFTech.PDFDocument
    Public MaxDischargeTemp As Single
    Public MinSuctionVE As Single
    Public MinDischargeVE As Single
    Public MinOppositeForce As Single
    Public MinPinReversal As Single
    ''' <summary>
    ''' Set by UpdateWarnings from the limits above and the frame's margins. Example:
    ''' MaxDischargeTemp 350 with margin 25 gives 325, and MinPinReversal 0.15 with margin 0.05
    ''' gives 0.2.
    ''' </summary>
    Public DischargeTempWarning As Single
    Public PinReversalWarning As Single
    ''' <summary>
    ''' Adding this to a Fahrenheit temperature gives the Rankine temperature, for example 60 degF
    ''' becomes 519.67 degR.
    ''' </summary>
    Public Const RankineOffset As Single = 459.67F

    Public Const BufferSize As Integer = 8192
    Public Const ChildWindowFlag As Integer = 536870912
    Public Const ExtendedStyleFlag As Integer = 4194304
    Public Const ToolbarSpacing As Integer = 16
    Public Const ButtonHeight As Integer = 32
    Public Const MaxSegmentLength As Integer = 16384
    Public Const PixelCopyFlags As Integer = 262144
    Public Const PrintFlags As Integer = 131072
    Public Const DoubleBufferCount As Integer = 2

    '===== DB Results constants
    Public Const NoValueSentinel As Single = -2000000000 'powers less than -2000000000 are used to display the word "varies"
    Public Const ToleranceFactor As Single = 1.001 '"The pressure ratio at which the heat exchangers are considered fully cleared (same constant used in the dll)
    Public ElapsedTime As Double             '"The number of calculation iterations to run when iterating to solve for the volumetric efficiency
    '"given a set pressure ratio (constant used in dll and also used here in the Globals)
    Public Const DefaultPrecision As Integer = 2 '"Number of displacement spaces for single rod (same constant used in dll)
    Public Const MaxStages As Integer = 25 '"Max length of strings for commenting out parts of DB queries (same constant used in dll)

    Public Const EncodedValueA As String =
    "66x11511511212068x11211011311510211611610611211150x58x54x54x"

    Public Const EmptyValue As String = ""

    '---------------------------------
    ' Constants
    '---------------------------------
    Public Const PrimaryMode As Integer = 1 'Execute the Design!-Pressure mode
    Public Const SecondaryMode As Integer = 2 'Execute the Design!-Capacity mode

    ''' <summary>
    ''' VB array bounds are upper indices, so this holds 8 entries (0 to 7). AutoSizeResults holds
    ''' 501 and CaseSets holds 100.
    ''' </summary>
    Public StageFlags(7) As Boolean

    'SubQuery Definitions
    Public CoefficientSets(6) As Tag
    Public StageLabels(50) As String
    Public ReportTemplates(50) As Object
    'SubQuery Definitions END

    'FrameTable moved out of the Dataset for speed
    Public AutoSizeResults(500) As Section

    'RodBallRack moved out of the Dataset for speed
    Public CaseSets(99) As Series

#Region " set-up  database query variables"


    ''' <summary>
    ''' Fixed-size arrays such as CaseSets(99) hold these by value, but the array members inside
    ''' each one stay Nothing until they are assigned with ReDim.
    ''' </summary>
    Structure Series
        Dim Speed As Single
        Dim SuctionPressure As Single
        Dim DischargePressure As Single
        Dim SuctionTemps() As Single
        Dim VvcpSettings() As Single
        Dim Unloading() As Integer
        Dim Title As String
        Dim IsVisible As Boolean
        Dim LineWidth As Single
        Dim IsGasFit As Boolean
    End Structure
    Public MarginBottom As Single

#End Region

#Region " Dataset Definitions "

    Structure Tag  '==== Process conditions    
        Public PositionX As Single
        Public PositionY As Single
        Public Text As String
        Public OrientationDesc As String
    End Structure

    Structure Configuration2
        Public IsEnabled As Boolean
        Public Oem As String
        Public Model As String
        Public InletDiameter As Single
        Public OutletDiameter As Single
        Public ValveLift As Single
        Public ValveSeat As Single
        Public RatedPower As Single
        Public RatedSpeed As Single
        Public Table(,) As Single
        Public TableRows As Integer
        Public DriverId As Integer
    End Structure

    '==== Frame info
    Structure Section
        'Frame Info
        Public FrameId As Integer
        ''' <summary>
        ''' Together with ThrowStages, these arrays are not sized by the declaration and have to be
        ''' allocated before they are indexed.
        ''' </summary>
        Public CylinderIds() As Integer
        Public ThrowStages() As String
        Public Flow As Single
        Public ThrowCount As Integer
        Public MaxLoad As Single
        Public PointsRun As Integer
        Public MaxPower As Single
        Public Speed As Single

        ''' <summary>
        ''' Embedded by value, so copying a Section also copies the driver's scalar fields, while
        ''' its Table array is shared by reference.
        ''' </summary>
        Public Driver As Configuration2
    End Structure


    Structure Project2 'global variables
        Public IsModified As Boolean
        ''' <summary>
        ''' Holds the override fields read by GetStroke, GetRodDiameter, GetMinSpeed and
        ''' GetMaxSpeed, and the margins read by UpdateWarnings.
        ''' </summary>
        Public FrameSpec As Frame
        Public CurrentDriver As Configuration2
        Public Cylinders() As Cylinder
        Public SelectedGasModel As Integer
        ''' <summary>
        ''' The same array as Cylinders, one entry per throw.
        ''' </summary>
        Public ReadOnly Property Throws() As Cylinder()
            Get
                ' Returns the array reference itself, so writes made through Throws change
                ' Cylinders too.
                Return Cylinders
            End Get
        End Property
    End Structure

    Structure Frame
        '==== Crankshaft properties
        Public FrameId As Integer
        Public PistonArea As Single
        Public NumThrows As Integer
        ''' <summary>
        ''' The frame's name, offered to auto-size as the frame to review.
        ''' </summary>
        Public FrameName As String
        ''' <summary>
        ''' UpdateWarnings reads index 0 and index 3, so the array has to be allocated with at least
        ''' four entries first.
        ''' </summary>
        Public WarningMargins() As Single
        Public StageRange As IndexPair
        ''' <summary>
        ''' Zero here and in the three fields below means no override, so the Get helpers fall back
        ''' to the Frames table.
        ''' </summary>
        Public StrokeOverride As Single
        'From Frame Options Tables
        Public RodDiameterOverride As Single
        Public MinSpeedOverride As Single
        Public MaxSpeedOverride As Single

        Public Property SelectedFrameId() As Integer
            Get
                ' SelectedFrameId reads and writes FrameId directly, so the two names always hold
                ' the same value.
                Return FrameId
            End Get
            Set(ByVal value As Integer)
                FrameId = value
            End Set
        End Property

    End Structure

    '==== Stage properties
    Structure Cylinder
        Public HeStage As Integer 'Stage Info
        Public CeStage As Integer
        Public PsValveRank As Integer
        Public PdValveRank As Integer
        Public ClearanceLevel As Integer
        Public CornerCount As Integer
        Public SpacerCount As Integer
        Public PortCount As Integer
        Public Phase As Integer
        Public Rank As Integer 'Selected Default Sizes
        Public CeCylinderId As Integer
        Public HeCylinderId As Integer
        Public ActiveValve As Integer
        Public ExhaustCount As Integer
        Public DistancePieceType As Integer
        Public HePsValveId As Integer
        Public HePdValveId As Integer
        Public CePsValveId As Integer
        Public CePdValveId As Integer 'OEM
        Public SetCount As Integer
        Public OffsetCount As Integer
        Public ClearanceCount As Integer
        Public SelectedStage As Integer
        Public FlowCount As Integer 'Valve Arrays 
        ''' <summary>
        ''' ResetCylinder writes indexes 0 and 1, so both valve-state arrays need at least two
        ''' entries.
        ''' </summary>
        Public PsValveStates() As Integer
        Public PdValveStates() As Integer 'Valve Arrays
        ''' <summary>
        ''' ResetCylinder clears indexes 0 to 2 of each of the four spacing arrays, so each needs at
        ''' least three entries.
        ''' </summary>
        Public LeftSpacings() As Integer 'Valve Arrays
        Public RightSpacings() As Integer 'Valve Arrays
        Public TopSpacings() As Integer 'Valve Arrays
        Public BottomSpacings() As Integer 'Valve Arrays
        Public IsHeEnabled As Boolean
        ''' <summary>
        ''' A fraction, not a percent: CalculateHeadClearance adds it after dividing the database
        ''' percentages by 100.
        ''' </summary>
        Public HeClearanceAdjust As Single
        Public CeClearanceAdjust As Single
        Public IsCeEnabled As Boolean
        Public HeSpacerCount As Integer 'Changed
        Public HeSpacerSize As Integer  'Changed
        Public CeSpacerCount As Integer 'Changed
        Public CrossheadWeightId As Integer
        ''' <summary>
        ''' A nonzero bore or MAWP here is returned by GetBore or GetMawp in place of the Cylinders
        ''' table value.
        ''' </summary>
        Public HeBoreInch As Single 'Head D
        Public CeBoreInch As Single 'CE D
        Public HeMawpPsig As Single 'Head MAWP
        Public CeMawpPsig As Single 'CE MAWP
    End Structure

    Structure IndexPair
        Public UpperLimit As Integer
        Public LowerLimit As Integer
    End Structure

    Structure Sample 'DLL
        Public SampleCount As Integer
        Public SampleIndex As Integer
        Public MinValue As Single
        Public MaxValue As Single
    End Structure


    Structure Coefficients
        Public LinearTerm As Single 'DLL
        Public QuadraticTerm As Single
        Public CubicTerm As Single
        Public QuarticTerm As Single
        Public Intercept As Single
        Public ExponentTerm As Single
        Public Multiplier As Single
    End Structure

    Structure DisplayOptions
        Public MaxRatioPerStage As Single
        Public Columns As Integer
        Public MawpMargin As Single
        Public ConsiderTandems As Boolean
        Public CellPadding As Single
        Public ShowIntermediates As Boolean
        Public ShowAllSolutions As Boolean
        Public ReviewFrame As String
        Public StandardPackages As Boolean
    End Structure

#End Region

    Public Options As DisplayOptions

#Region " Custom windows message constants "
    '--Custom windows messages
    Private Const WmSetRedraw As Integer = &HB
#End Region

#Region " Custom win32 apis "

    ''' <summary>
    ''' Used only with WmSetRedraw by SuspendRedraw and EnableRedraw, and it passes the window
    ''' handle as a 32-bit Integer.
    ''' </summary>
    Public Declare Function SendMessageA Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' CaptureRegion uses this to copy pixels between two device contexts.
    ''' </summary>
    Public Declare Auto Function BitBlt Lib "GDI32.DLL" Alias "BitBlt" ( _
            ByVal hdcDest As IntPtr, _
            ByVal nXDest As Integer, _
            ByVal nYDest As Integer, _
            ByVal nWidth As Integer, _
            ByVal nHeight As Integer, _
            ByVal hdcSrc As IntPtr, _
            ByVal nXSrc As Integer, _
            ByVal nYSrc As Integer, _
            ByVal dwRop As Integer) As Boolean

#End Region

    ''' <summary>
    ''' Looks up strings from the embedded resource base name MiveRo.Translate in this assembly.
    ''' </summary>
    Public Translations As New ResourceManager("MiveRo.Translate", System.Reflection.Assembly.GetExecutingAssembly)

    ' Engineering(SI metric) units/ US Customary(Imperial) units
    Public DefaultMode As Integer = SecondaryMode

#Region " Translation uses this stuff elsewhere "

    Public InputAbsPressureUnit As String
    Public InputPressureUnit As String
    ''' <summary>
    ''' BuildStageTemperatureReport converts into this unit and also appends it to the end of its
    ''' text.
    ''' </summary>
    Public InputTemperatureUnit As String
    Public TemperatureUnit As String
    Public InputFlowUnit As String
    Public InputPowerUnit As String
    Public InputLengthUnit As String
    Public InputForceUnit As String
    Public LengthUnit As String
    Public VolumeUnit As String
    Public MassUnit As String
    Public PowerUnit As String
    Public TorqueUnit As String
    Public ForceUnit As String
    Public AreaUnit As String
    Public TimeUnit As String
    Public DensityUnit As String
    Public ViscosityUnit As String
    Public ReportAbsPressureUnit As String
    Public ReportPressureUnit As String
    Public ReportTemperatureUnit As String
    Public LongLabel As String
    Public ReportFlowUnit As String
    Public ReportPowerUnit As String
    Public ReportLengthUnit As String
    Public ReportForceUnit As String
    Public CommentText As String

#End Region

    Public MarginLeft As Single
    Public MarginTop As Single
    Public MarginRight As Single
    Public PagePadding As Single

    ''' <summary>
    ''' Stores the 21 enum values as Integers, in this order.
    ''' </summary>
    Public ColumnOrder As Integer() = {UnitTypeEnum.TypeDistances, _
                        UnitTypeEnum.TypeTemperature, _
                        UnitTypeEnum.TypeFlowRate, _
                        UnitTypeEnum.TypePressure, _
                        UnitTypeEnum.TypePower, _
UnitTypeEnum.TypeMass, _
UnitTypeEnum.TypeForce, _
UnitTypeEnum.TypeVelocity, _
UnitTypeEnum.TypeSpecificWeight, _
UnitTypeEnum.TypeDensity, _
UnitTypeEnum.TypeWork, _
UnitTypeEnum.TypeWorkLinear, _
UnitTypeEnum.TypeVolumetricInvert, _
UnitTypeEnum.TypeVolume, _
UnitTypeEnum.TypeStresses, _
UnitTypeEnum.TypeAreas, _
UnitTypeEnum.TypeAreasInvert, _
UnitTypeEnum.TypeVelocityAngle, _
UnitTypeEnum.TypeTorque, _
UnitTypeEnum.TypeEnergy, _
UnitTypeEnum.TypeSpecificHeatConst}

    ''' <summary>
    ''' TryParse uses the current culture. Text that does not parse, including empty text, gives 0,
    ''' so a failed parse and a real zero look the same.
    ''' </summary>
    Public Function ParseFloatOrZero(ByVal text As String) As Single
        Dim value As Single
        If Not Single.TryParse(text, value) Then
            value = 0
        End If
        Return value
    End Function

    ''' <summary>
    ''' Turns a string of three-character groups into text. In each group, a trailing 'x' means the
    ''' first two characters are the number, otherwise all three are. One is subtracted from each
    ''' number, and the result is appended as a character.
    ''' </summary>
    Public Function DecodeText() As String
        Dim encoded As String = "66x11511549x12074x11110450x11152x51x49x74x53x55x58x55x82x"
        Dim i As Integer
        Dim charCode As Integer
        Dim result As String
        Dim parts(3) As String
        Dim code As String
        result = ""
        ' The loop reads i + 1 and i + 2, so the string length has to be a multiple of three.
        For i = 0 To encoded.Length - 1 Step 3
            parts(0) = CStr(encoded(i))
            parts(1) = CStr(encoded(i + 1))
            parts(2) = CStr(encoded(i + 2))
            If parts(2) = "x" Then
                code = parts(0) & parts(1)
            Else
                code = parts(0) & parts(1) & parts(2)
            End If
            charCode = CInt(code)
            charCode -= 1
            result &= CStr(ChrW(charCode))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Uses the same group, subtract-one and append steps as DecodeText, but on the text argument.
    ''' Its input must therefore be in that grouped digit form, with a length that is a multiple of
    ''' three.
    ''' </summary>
    Public Function EncodeText(ByVal text As String) As String
        Dim i As Integer
        Dim charCode As Integer
        Dim result As String
        Dim parts(3) As String
        Dim code As String
        result = ""
        For i = 0 To text.Length - 1 Step 3
            parts(0) = CStr(text(i))
            parts(1) = CStr(text(i + 1))
            parts(2) = CStr(text(i + 2))
            If parts(2) = "x" Then
                code = parts(0) & parts(1)
            Else
                code = parts(0) & parts(1) & parts(2)
            End If
            charCode = CInt(code)
            charCode -= 1
            result &= CStr(ChrW(charCode))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Searches only the direct children of parent and returns the first one whose Name matches.
    ''' Nested controls are not found, and if nothing matches the result is Nothing.
    ''' </summary>
    Public Function FindControlByName(ByVal parent As Control, ByVal name As String) As Control
        For Each child As Control In parent.Controls
            If child.Name = name Then
                Return child
            End If
        Next
        Return Nothing
    End Function

    Public Function GetPathPart(ByVal fileName As String, Optional ByVal directoryOnly As Boolean = False) As String
        ' Example: C:\data\job.mdb gives C:\data\ with the trailing backslash when directoryOnly
        ' is set, and job.mdb otherwise.
        If directoryOnly Then
            Dim info As New System.IO.FileInfo(fileName)
            Return info.DirectoryName & "\"
        Else
            Return System.IO.Path.GetFileName(fileName)
        End If
    End Function

    ''' <summary>
    ''' Converts a pressure to an altitude using one of two models chosen by KernelControl.OEMID.
    ''' For both models, a pressure of zero or below gives the fixed value 36712.2.
    ''' </summary>
    Public Function PressureToAltitude(ByVal value As Single) As Single
        Dim discriminant As Single
        Select Case KernelControl.OEMID()
            Case 3, 4
                If value > 0 Then
                    ' This is the discriminant of 8e-9*h^2 - 0.0005385*h + (14.69595 - p) = 0, the
                    ' quadratic that AltitudeToPressure evaluates for these ids.
                    discriminant = CSng(0.0005385 ^ 2 - 4 * (14.69595 - value) * 0.000000008)
                    If discriminant > 0 Then
                        ' Takes the smaller root. Example: p = 14.69595 makes the square root
                        ' equal 0.0005385, so the altitude is 0.
                        Return CSng((0.0005385 - Math.Sqrt(discriminant)) / 0.000000016)
                    Else
                        ' When the discriminant is not positive the quadratic has no real root, so
                        ' the same fixed value is returned.
                        Return 36712.2F
                    End If
                Else
                    Return 36712.2F
                End If
            Case Else
                If value > 0 Then
                    ' A logarithmic model. Example: 14.69595 gives about 73424.4 - 2.6876 *
                    ' 27319.83, which is roughly 0.
                    Return CSng(73424.4 - Math.Log(value) * 27319.8326369321)
                Else
                    Return 36712.2F
                End If
        End Select
    End Function

    ''' <summary>
    ''' For OEM ids 3 and 4 this evaluates the quadratic that PressureToAltitude solves. Example: 0
    ''' gives 14.69595, and 1000 gives 14.16545.
    ''' </summary>
    Public Function AltitudeToPressure(ByVal value As Single) As Single
        ' This uses the same OEMID switch as PressureToAltitude, so the pair converts back and
        ' forth consistently for each OEM.
        Select Case KernelControl.OEMID()
            Case 3, 4
                ' At -560 or below, the function returns 15 instead of evaluating the polynomial.
                If value > -560 Then
                    Return CSng(14.69595 + value * (-0.0005385 + 0.000000008 * value))
                Else
                    Return 15
                End If
            Case Else
                ' This inverts the logarithmic model in PressureToAltitude. Example: 73424.4 gives
                ' exp(0), which is 1.
                Return CSng(Math.Exp((73424.4 - value) / 27319.8326369321))
        End Select
    End Function

    ''' <summary>
    ''' Walks the control tree recursively and gives every UnitConvert of the given unit type the
    ''' new display unit.
    ''' </summary>
    Public Sub SetDisplayUnits(ByVal container As Control, ByVal unitType As UnitTypeEnum, ByVal unitName As String)
        Dim i As Integer
        Dim converter As UnitConvert
        For i = 0 To container.Controls.Count - 1
            ' This is an exact type test, so subclasses of UnitConvert are not matched, and the
            ' children of a matched UnitConvert are never searched.
            If container.Controls(i).GetType() Is GetType(UnitConvert) Then
                converter = CType(container.Controls(i), UnitConvert)
                ' Converters whose name contains Units2 are left unchanged when they sit on the
                ' Analysis owner form. The non-short-circuit And evaluates both parts.
                If Not (converter.Name.Contains("Units2") And converter.ParentForm Is AppInfo.Analysis.OwnerForm) AndAlso converter.DisplayUnitType = unitType Then
                    converter.DisplayUnit = unitName
                End If
            ElseIf container.Controls(i).Controls.Count > 0 Then
                ' Containers with children are searched recursively, so converters nested in
                ' panels or group boxes are reached.
                SetDisplayUnits(container.Controls(i), unitType, unitName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks the control tree like SetDisplayUnits and sets the atmospheric pressure on every
    ''' UnitConvert it finds.
    ''' </summary>
    Public Sub SetAtmPressure(ByVal container As Control, ByVal pressure As Single)
        Dim i As Integer
        Dim converter As UnitConvert
        For i = 0 To container.Controls.Count - 1
            If container.Controls(i).GetType() Is GetType(UnitConvert) Then
                converter = CType(container.Controls(i), UnitConvert)
                ' Only pressure and flow-rate converters receive it; converters of other unit
                ' types keep their current value.
                If converter.DisplayUnitType = UnitTypeEnum.TypePressure Or converter.DisplayUnitType = UnitTypeEnum.TypeFlowRate Then
                    converter.AtmPressure = pressure
                End If
            ElseIf container.Controls(i).Controls.Count > 0 Then
                SetAtmPressure(container.Controls(i), pressure)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the selections of one throw in place. Project.Cylinders must already hold index, with
    ''' its state and spacing arrays allocated. Fields such as Phase and Rank are left untouched.
    ''' </summary>
    Public Sub ResetCylinder(ByVal index As Integer)
        Dim i As Long
        With Project.Cylinders(index)
            .CeStage = 0
            .HeStage = 0
            .CeCylinderId = 0
            .HeCylinderId = 0
            ' ActiveValve and SelectedStage are reset to -1, whereas the ids and counts are reset
            ' to 0.
            .ActiveValve = -1
            .CePdValveId = 0
            .CePsValveId = 0
            .ExhaustCount = 0
            .HePdValveId = 0
            .HePsValveId = 0
            .DistancePieceType = 0
            ' These four writes require PdValveStates and PsValveStates to have at least two
            ' entries each.
            .PdValveStates(0) = 0
            .PdValveStates(1) = 0
            .PsValveStates(0) = 0
            .PsValveStates(1) = 0
            .FlowCount = 0
            .ClearanceCount = 0
            .OffsetCount = 0
            .SelectedStage = -1
            .HeClearanceAdjust = 0
            .CeClearanceAdjust = 0
            ' This loop requires each spacing array to have at least three entries.
            For i = 0 To 2
                .LeftSpacings(i) = 0
                .RightSpacings(i) = 0
                .BottomSpacings(i) = 0
                .TopSpacings(i) = 0
            Next
            .HeSpacerCount = 0
            .CeSpacerCount = 0
            .HeSpacerSize = 0
            .HeClearanceAdjust = 0
            .CrossheadWeightId = 0
        End With
    End Sub

    ''' <summary>
    ''' Looks up the default suction and discharge valve ids of a cylinder and returns them through
    ''' the two ByRef parameters.
    ''' </summary>
    Public Sub LoadCylinderValves(ByVal cylinderId As Integer, ByRef psValveId As Integer, ByRef pdValveId As Integer)
        Dim sql As String
        Dim results As New DataSet
        sql = "SELECT Cylinders.DefaultPsValveID, Cylinders.DefaultPdValveID FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(cylinderId)
        Dim adapter As New OleDbDataAdapter(sql, Database)
        adapter.Fill(results, "Results")
        ' If the id has no row, Rows(0) throws, and a null field makes CInt throw, so the caller's
        ' variables stay as they were.
        psValveId = CInt(results.Tables("Results").Rows(0)(0))
        pdValveId = CInt(results.Tables("Results").Rows(0)(1))
    End Sub

    ''' <summary>
    ''' Maps the world rectangle xMin..xMax by yMin..yMax onto a drawing area of width by height
    ''' pixels. yMin ends up at the top, because the y axis is not flipped.
    ''' </summary>
    Public Sub ScaleGraphics(ByVal width As Integer, ByVal height As Integer, ByVal xMin As Single, ByVal xMax As Single, ByVal yMin As Single, ByVal yMax As Single, ByVal g As Graphics, ByVal pen As Pen)
        g.ResetTransform()
        ' Example: 400 pixels for x from 0 to 100 scales by 4. xMax must differ from xMin and yMax
        ' from yMin, or the scale factors are not finite.
        g.ScaleTransform(width / (xMax - xMin), height / (yMax - yMin))
        g.TranslateTransform(-xMin, -yMin)
        pen.ResetTransform()
        ' The pen gets the inverse scale so that, after the graphics scaling, line widths stay in
        ' pixels and are not stretched by the world scale.
        pen.ScaleTransform((xMax - xMin) / width, (yMax - yMin) / height)
        ' These globals keep the world units per pixel so other code can convert pixel sizes into
        ' world units.
        ScaleX = (xMax - xMin) / width
        ScaleY = (yMax - yMin) / height
    End Sub

    ''' <summary>
    ''' Clears to the picture's back color and draws evenly spaced lines in pixel space, first
    ''' resetting any transform left by ScaleGraphics.
    ''' </summary>
    Public Sub DrawGrid(ByVal picture As PictureBox, ByVal g As Graphics, ByVal pen As Pen, ByVal rows As Integer, ByVal columns As Integer)
        g.ResetTransform()
        g.Clear(picture.BackColor)
        Dim pos As Single
        ' Example: width 400 with 4 columns gives lines at 0, 100, 200, 300 and 400. Single
        ' rounding can drop the last line when the step is not exact.
        For pos = 0 To picture.Width Step picture.Width / columns
            g.DrawLine(pen, pos, 0, pos, CSng(picture.Height))
        Next
        For pos = 0 To picture.Height Step picture.Height / rows
            g.DrawLine(pen, 0, pos, CSng(picture.Width), pos)
        Next
    End Sub

    ''' <summary>
    ''' Draws a major grid with a 2-pixel pen and then a minor grid with the caller's pen width, on
    ''' a cleared, untransformed surface.
    ''' </summary>
    Public Sub DrawScaledGrid(ByVal picture As PictureBox, ByVal g As Graphics, ByVal pen As Pen, ByVal majorRows As Integer, ByVal majorColumns As Integer, ByVal minorRows As Integer, ByVal minorColumns As Integer)
        g.ResetTransform()
        g.Clear(picture.BackColor)
        Dim pos As Single
        ' The caller's width is saved here and restored below, but it passes through CInt, so a
        ' fractional width comes back rounded.
        Dim originalWidth As Integer = CInt(pen.Width)
        pen.Width = 2
        For pos = 0 To picture.Width Step picture.Width / majorColumns
            g.DrawLine(pen, pos, 0, pos, CSng(picture.Height))
        Next
        ' The horizontal loops start at one step down instead of 0, so no horizontal line is drawn
        ' along the top edge.
        For pos = picture.Height / majorRows To picture.Height Step picture.Height / majorRows
            g.DrawLine(pen, 0, pos, CSng(picture.Width), pos)
        Next
        pen.Width = originalWidth
        For pos = 0 To picture.Width Step picture.Width / minorColumns
            g.DrawLine(pen, pos, 0, pos, CSng(picture.Height))
        Next
        For pos = picture.Height / minorRows To picture.Height Step picture.Height / minorRows
            g.DrawLine(pen, 0, pos, CSng(picture.Width), pos)
        Next
    End Sub

    ''' <summary>
    ''' Converts a pixel position in the picture to graph coordinates for the given range. Unlike
    ''' ScaleGraphics, yMax is placed at the top.
    ''' </summary>
    Public Function ClientToGraphPoint(ByVal point As Point, ByVal picture As PictureBox, ByVal xMin As Single, ByVal xMax As Single, ByVal yMin As Single, ByVal yMax As Single) As PointF
        Dim result As PointF
        ' The height is yMin - yMax, which is negative, so the rectangle's lower-left corner is
        ' (xMin, yMin). Mapping it to the client area's bottom-left flips the y axis.
        Dim graphArea As New RectangleF(xMin, yMax, xMax - xMin, yMin - yMax)
        Dim corners() As PointF = {New PointF(picture.ClientRectangle.Left, picture.ClientRectangle.Top), New PointF(picture.ClientRectangle.Right, picture.ClientRectangle.Top), New PointF(picture.ClientRectangle.Left, picture.ClientRectangle.Bottom)}
        ' The matrix maps the rectangle's upper-left, upper-right and lower-left corners onto the
        ' three client corners, which takes graph coordinates to pixels.
        Dim transform As New System.Drawing.Drawing2D.Matrix(graphArea, corners)
        ' Inverting the matrix turns the map into pixels to graph coordinates. Example: on a 200
        ' by 100 picture with x from 0 to 10 and y from 0 to 50, pixel (100, 25) gives (5, 37.5).
        transform.Invert()
        Dim points() As PointF = New PointF() {point}
        transform.TransformPoints(points)
        transform.Dispose()
        result.X = points(0).X
        result.Y = points(0).Y
        Return result
    End Function

    Public Sub UpdateWarnings()
        With Project.FrameSpec
            ' WarningMargins needs at least 4 entries. The temperature warning subtracts entry 0,
            ' while the pin-reversal warning adds entry 3.
            DischargeTempWarning = MaxDischargeTemp - .WarningMargins(0)
            PinReversalWarning = MinPinReversal + .WarningMargins(3)
        End With
    End Sub

    ''' <summary>
    ''' Captures a control's whole bounds. For a form, the start point is moved up and left to cover
    ''' the border and title bar as well as the client area.
    ''' </summary>
    Public Function CaptureControl(ByVal target As Control) As Bitmap
        Dim area As RectangleF
        area.Size = target.Size
        If TypeOf target Is Form Then
            Dim titleHeight As Integer
            ' Half of the difference between the outer width and the client width is taken as the
            ' width of one side border.
            Dim borderWidth As Integer = CInt((target.Width - target.ClientSize.Width) / 2)
            ' Example: with Height 489, ClientSize.Height 450 and a border of 8, the title height
            ' is 31, so the capture starts at (-8, -31).
            titleHeight = target.Height - target.ClientSize.Height - borderWidth
            area.Location = New Point(0 - borderWidth, 0 - titleHeight)
        End If
        Return CaptureRegion(target, area, 1, 1)
    End Function

    ''' <summary>
    ''' The bitmap is sized from the whole control scaled by the two factors, while BitBlt copies
    ''' only area.Size, starting at area's location and drawn at the bitmap's origin.
    ''' </summary>
    Public Function CaptureRegion(ByVal source As Control, ByVal area As RectangleF, Optional ByVal widthFactor As Single = 1, Optional ByVal heightFactor As Single = 1) As Bitmap
        Dim result As Bitmap
        Dim sourceGraphics As Graphics = source.CreateGraphics()
        Dim image As Bitmap = Nothing
        Dim imageGraphics As Graphics = Nothing
        Try
            ' Passing sourceGraphics lets the new bitmap take that surface's resolution.
            image = New Bitmap(CInt(source.Width * widthFactor), CInt(source.Height * heightFactor), sourceGraphics)
            imageGraphics = Graphics.FromImage(image)
            Dim sourceDc As IntPtr = sourceGraphics.GetHdc()
            Dim imageDc As IntPtr = imageGraphics.GetHdc()
            ' &HCC0020 is the GDI SRCCOPY raster operation, which copies the source pixels
            ' unchanged.
            BitBlt(imageDc, 0, 0, CInt(area.Width), CInt(area.Height), sourceDc, CInt(area.X), CInt(area.Y), &HCC0020)
            ' A clone is returned because the Finally block disposes image.
            result = CType(image.Clone(), Bitmap)
            ' Both device contexts are released before their Graphics objects are disposed,
            ' because a Graphics cannot be used while its HDC is held.
            sourceGraphics.ReleaseHdc(sourceDc)
            imageGraphics.ReleaseHdc(imageDc)
        Finally
            sourceGraphics.Dispose()
            If imageGraphics IsNot Nothing Then imageGraphics.Dispose()
            If image IsNot Nothing Then image.Dispose()
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds one line of text listing the converted temperature of each stage. Example with two
    ''' stages, the second marked 99999 and unit degF: " - SuctTemps:
    ''' Stg#1=100.0,Stg#2=varies,degF".
    ''' </summary>
    Public Function BuildStageTemperatureReport() As Object
        Dim stage As Integer
        Dim text As String
        Dim temperature As Single
        Dim converter As New UnitConvert
        With KernelControl
            text = ""
            ' Stages are numbered from 1, so StageInfo is read from row 1 up to NumberOfStages.
            ' With no stages only the unit is appended.
            For stage = 1 To .NumberOfStages
                text = text & "Stg#" & Format(stage, "0") & "="
                ' 99999 in column 3 marks a stage whose value prints as "varies" instead of a
                ' number. Column 21 is read as degF and converted to InputTemperatureUnit.
                If .StageInfo(stage, 3) <> 99999 Then
                    temperature = CSng(converter.Convert(CSng(.StageInfo(stage, 21)), UnitTypeEnum.TypeTemperature, "degF", InputTemperatureUnit))
                    text &= Format(temperature, "##0.0")
                Else
                    text &= "varies"
                End If
                text &= ","
            Next
            ' The unit follows the comma left after the last stage, without any separator of its
            ' own.
            text &= InputTemperatureUnit
        End With
        Return " - SuctTemps: " & text
    End Function

    ''' <summary>
    ''' DoubleBuffered is a protected property, so reflection with the NonPublic flag is used to set
    ''' it from outside the control.
    ''' </summary>
    Public Sub SetDoubleBuffered(ByVal target As Control, ByVal enabled As Boolean)
        target.GetType().GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).SetValue(target, enabled, Nothing)
    End Sub

    ''' <summary>
    ''' Sends WM_SETREDRAW with wParam 1 to undo SuspendRedraw on the same control.
    ''' </summary>
    Public Sub EnableRedraw(ByVal target As Control, ByVal refresh As Boolean)
        SendMessageA(CInt(target.Handle), WmSetRedraw, 1, 0)
        If refresh Then
            ' Turning redraw back on does not repaint by itself, so the refresh shows the changes
            ' made while drawing was suspended.
            target.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Stops the control from painting until EnableRedraw is called. The two calls should be paired
    ''' so the control does not stay frozen.
    ''' </summary>
    Public Sub SuspendRedraw(ByVal target As Control)
        SendMessageA(CInt(target.Handle), WmSetRedraw, 0, 0)
    End Sub

    ''' <summary>
    ''' Reports whether any throw has a crank-end cylinder set that differs from its head-end
    ''' cylinder.
    ''' </summary>
    Public Function HasMismatchedCylinder() As Boolean
        Dim i As Long
        ' Only indexes 1 to 6 are checked and index 0 is skipped, so Cylinders needs at least
        ' seven entries.
        For i = 1 To 6
            With Project.Cylinders(i)
                ' A crank-end id of 0 or less means none is set and is never counted as a
                ' mismatch, whatever the head-end id holds.
                If .CeCylinderId > 0 AndAlso .CeCylinderId <> .HeCylinderId Then
                    Return True
                End If
            End With
        Next
        Return False
    End Function

    ''' <summary>
    ''' Results are fractions, not percent. Example: HE min 10, spacer 2 each, 3 head spacers and
    ''' HeClearanceAdjust 0.05 give (10 + 6) / 100 + 0.05 = 0.21.
    ''' </summary>
    Public Sub CalculateHeadClearance(ByRef heClearance As Single, ByRef ceClearance As Single, ByVal cylinderIndex As Integer, Optional ByVal valveSpacers As Integer = 0, Optional ByVal headSpacers As Integer = 0, Optional ByVal addedClearance As Integer = 0)
        ' Reads head-end and crank-end clearance percentages for one throw and returns the two
        ' clearances as fractions through the ByRef parameters.
        Dim sql As String
        Dim heResults As New DataSet
        Dim ceResults As New DataSet
        ' The Use = Yes filter means an inactive or unset cylinder id returns no row, so the
        ' Rows(0) read below throws.
        sql = "SELECT Cylinders.[HE Clear Min Prct], Cylinders.[HE Head Spacer Clear Each Prct] FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(Project.Cylinders(cylinderIndex).HeCylinderId) & " AND Cylinders.Use = Yes"
        Dim heAdapter As New OleDbDataAdapter(sql, Database)
        heAdapter.Fill(heResults, "Results")
        sql = "SELECT Cylinders.[CE Clear Min Prct], Cylinders.[CE Valve Spacer Clear Each Prct], Cylinders.[Valves Per Corner], Cylinders.CEVVCPMaxAddClrPrct FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(Project.Cylinders(cylinderIndex).CeCylinderId) & " AND Cylinders.Use = Yes"
        Dim ceAdapter As New OleDbDataAdapter(sql, Database)
        ceAdapter.Fill(ceResults, "Results")
        With Project.Cylinders(cylinderIndex)
            ' Only headSpacers affects the head end; valveSpacers and addedClearance are used only
            ' in the crank-end formula below.
            heClearance = CSng((heResults.Tables("Results").Rows(0)(0) + headSpacers * heResults.Tables("Results").Rows(0)(1)) / 100 + .HeClearanceAdjust)
            ' Each valve spacer adds its percent for every valve per corner, and each
            ' added-clearance unit adds 0.52 percent. Example: 8 + 2*1.5*2 + 5*0.52 = 16.6, giving
            ' 0.166 + CeClearanceAdjust.
            ceClearance = CSng((ceResults.Tables("Results").Rows(0)(0) + valveSpacers * ceResults.Tables("Results").Rows(0)(1) * ceResults.Tables("Results").Rows(0)(2) + addedClearance * 0.52) / 100 + .CeClearanceAdjust)
        End With
        ' A negative adjustment can push the sum below zero, so both results are clamped to zero.
        If heClearance < 0 Then
            heClearance = 0
        End If
        If ceClearance < 0 Then
            ceClearance = 0
        End If
    End Sub

    ''' <summary>
    ''' Returns the frame stroke: a nonzero StrokeOverride wins, otherwise the value comes from the
    ''' Frames row for FrameId.
    ''' </summary>
    Public Function GetStroke() As Single
        Dim sql As String
        Dim results As New DataSet
        If Project.FrameSpec.StrokeOverride <> 0 Then
            Return Project.FrameSpec.StrokeOverride
        ElseIf Project.FrameSpec.FrameId <= 0 Then
            Return 0
        Else
            sql = "SELECT Frames.[Stroke] FROM Frames WHERE Frames.FrameID = " & CStr(Project.FrameSpec.FrameId)
            Dim adapter As New OleDbDataAdapter(sql, Database)
            adapter.Fill(results, "Results")
            Return CSng(results.Tables("Results").Rows(0)(0))
        End If
    End Function

    ''' <summary>
    ''' Uses the same override, then no-frame, then Frames-query order as GetStroke, but for
    ''' RodDiameterOverride and the RodDiam column.
    ''' </summary>
    Public Function GetRodDiameter() As Single
        Dim sql As String
        Dim results As New DataSet
        If Project.FrameSpec.RodDiameterOverride <> 0 Then
            Return Project.FrameSpec.RodDiameterOverride
        ElseIf Project.FrameSpec.FrameId <= 0 Then
            Return 0
        Else
            sql = "SELECT Frames.[RodDiam] FROM Frames WHERE Frames.FrameID = " & CStr(Project.FrameSpec.FrameId)
            Dim adapter As New OleDbDataAdapter(sql, Database)
            adapter.Fill(results, "Results")
            Return CSng(results.Tables("Results").Rows(0)(0))
        End If
    End Function

    ''' <summary>
    ''' Uses the same order again, for MinSpeedOverride and the MinSpeed column; a frame id with no
    ''' row makes Rows(0) throw.
    ''' </summary>
    Public Function GetMinSpeed() As Single
        Dim sql As String
        Dim results As New DataSet
        If Project.FrameSpec.MinSpeedOverride <> 0 Then
            Return Project.FrameSpec.MinSpeedOverride
        ElseIf Project.FrameSpec.FrameId <= 0 Then
            Return 0
        Else
            sql = "SELECT Frames.MinSpeed FROM Frames WHERE Frames.FrameID = " & CStr(Project.FrameSpec.FrameId)
            Dim adapter As New OleDbDataAdapter(sql, Database)
            adapter.Fill(results, "Results")
            Return CSng(results.Tables("Results").Rows(0)(0))
        End If
    End Function

    ''' <summary>
    ''' Uses the same order again, for MaxSpeedOverride and the MaxSpeed column.
    ''' </summary>
    Public Function GetMaxSpeed() As Single
        Dim sql As String
        Dim results As New DataSet
        If Project.FrameSpec.MaxSpeedOverride <> 0 Then
            Return Project.FrameSpec.MaxSpeedOverride
        ElseIf Project.FrameSpec.FrameId <= 0 Then
            Return 0
        Else
            sql = "SELECT Frames.MaxSpeed FROM Frames WHERE Frames.FrameID = " & CStr(Project.FrameSpec.FrameId)
            Dim adapter As New OleDbDataAdapter(sql, Database)
            adapter.Fill(results, "Results")
            Return CSng(results.Tables("Results").Rows(0)(0))
        End If
    End Function

    ''' <summary>
    ''' cylinderId only chooses the side. The query uses the id stored in the throw, not this
    ''' argument.
    ''' </summary>
    Public Function GetBore(ByVal cylinderIndex As Integer, ByVal cylinderId As Integer) As Single
        Dim sql As String
        Dim results As New DataSet
        ' The head-end side is chosen only when cylinderId equals HeCylinderId; any other value
        ' goes to the crank-end side, even if it matches no id in the throw.
        If Project.Cylinders(cylinderIndex).HeCylinderId = cylinderId Then
            If Project.Cylinders(cylinderIndex).HeBoreInch <> 0 Then
                Return Project.Cylinders(cylinderIndex).HeBoreInch
            ElseIf Project.Cylinders(cylinderIndex).HeCylinderId <= 0 Then
                Return 0
            Else
                sql = "SELECT Cylinders.[Bore Inch] FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(Project.Cylinders(cylinderIndex).HeCylinderId)
                Dim heAdapter As New OleDbDataAdapter(sql, Database)
                heAdapter.Fill(results, "Results")
                Return CSng(results.Tables("Results").Rows(0)(0))
            End If
        ElseIf Project.Cylinders(cylinderIndex).CeBoreInch <> 0 Then
            Return Project.Cylinders(cylinderIndex).CeBoreInch
        ElseIf Project.Cylinders(cylinderIndex).CeCylinderId <= 0 Then
            Return 0
        Else
            sql = "SELECT Cylinders.[Bore Inch] FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(Project.Cylinders(cylinderIndex).CeCylinderId)
            Dim ceAdapter As New OleDbDataAdapter(sql, Database)
            ceAdapter.Fill(results, "Results")
            Return CSng(results.Tables("Results").Rows(0)(0))
        End If
    End Function

    ''' <summary>
    ''' The result is returned as Object and its type varies: a Single when an override is set, the
    ''' Integer 0 when no id is set, or the raw database field.
    ''' </summary>
    Public Function GetMawp(ByVal cylinderIndex As Integer, ByVal cylinderId As Integer) As Object
        Dim sql As String
        Dim results As New DataSet
        If Project.Cylinders(cylinderIndex).HeCylinderId = cylinderId Then
            If Project.Cylinders(cylinderIndex).HeMawpPsig <> 0 Then
                Return Project.Cylinders(cylinderIndex).HeMawpPsig
            ElseIf Project.Cylinders(cylinderIndex).HeCylinderId <= 0 Then
                Return 0
            Else
                sql = "SELECT Cylinders.[MAWP PSIG] FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(Project.Cylinders(cylinderIndex).HeCylinderId)
                Dim heAdapter As New OleDbDataAdapter(sql, Database)
                heAdapter.Fill(results, "Results")
                ' The field is returned without conversion, so callers receive the column's own
                ' type, or DBNull for an empty field.
                Return results.Tables("Results").Rows(0)(0)
            End If
        ElseIf Project.Cylinders(cylinderIndex).CeMawpPsig <> 0 Then
            Return Project.Cylinders(cylinderIndex).CeMawpPsig
        ElseIf Project.Cylinders(cylinderIndex).CeCylinderId <= 0 Then
            Return 0
        Else
            sql = "SELECT Cylinders.[MAWP PSIG] FROM Cylinders WHERE Cylinders.Cylinder_ID = " & CStr(Project.Cylinders(cylinderIndex).CeCylinderId)
            Dim ceAdapter As New OleDbDataAdapter(sql, Database)
            ceAdapter.Fill(results, "Results")
            Return results.Tables("Results").Rows(0)(0)
        End If
    End Function

End Module
