' Stand-in for the UnitConversion library (which cannot be had): the kind of quantity a UnitConvert
' control holds and UnitConvert.Convert converts. Written from its callers in src/.
Namespace Global.UnitConversion

    ''' <summary>
    ''' Kind of quantity. Values:
    ''' - The 21 members listed in SharedData.ColumnOrder are 0..20 in exactly that order
    '''   (TypeDistances 0 ... TypeSpecificHeatConst 20). ColumnOrder maps gas-grid row r to
    '''   AGA-8 slot r (MainForm.BuildModel.vb), so the kernel stand-in's AGA-8 slot order is the
    '''   grid row order: methane, nitrogen, CO2, ethane, propane, water, H2S, hydrogen, CO, oxygen,
    '''   i-butane, n-butane, i-pentane, n-pentane, n-hexane, n-heptane, n-octane, n-nonane,
    '''   n-decane, helium, argon.
    ''' - The other members the program uses are 22 and up.
    ''' It is a Structure of Integer constants, not an Enum: MainForm.BuildModel.vb and
    ''' MainForm.TabPages.vb import UnitConversion.UnitTypeEnum, and importing an Enum would bring
    ''' System.Enum.Format into those files and hide Visual Basic's Format(x, "fmt"). Integers convert to it and back implicitly.
    ''' </summary>
    Public Structure UnitTypeEnum
        Public Const TypeDistances As Integer = 0
        Public Const TypeTemperature As Integer = 1
        Public Const TypeFlowRate As Integer = 2
        Public Const TypePressure As Integer = 3
        Public Const TypePower As Integer = 4
        Public Const TypeMass As Integer = 5
        Public Const TypeForce As Integer = 6
        Public Const TypeVelocity As Integer = 7
        Public Const TypeSpecificWeight As Integer = 8
        Public Const TypeDensity As Integer = 9
        Public Const TypeWork As Integer = 10
        Public Const TypeWorkLinear As Integer = 11
        Public Const TypeVolumetricInvert As Integer = 12
        Public Const TypeVolume As Integer = 13
        Public Const TypeStresses As Integer = 14
        Public Const TypeAreas As Integer = 15
        Public Const TypeAreasInvert As Integer = 16
        Public Const TypeVelocityAngle As Integer = 17
        Public Const TypeTorque As Integer = 18
        Public Const TypeEnergy As Integer = 19
        Public Const TypeSpecificHeatConst As Integer = 20

        Public Const TypeAbsPressure As Integer = 22
        Public Const TypeDistance As Integer = 23
        Public Const TypePercent As Integer = 24
        Public Const TypeSpeed As Integer = 25

        Private ReadOnly mValue As Integer

        Private Sub New(ByVal value As Integer)
            mValue = value
        End Sub

        Public Shared Widening Operator CType(ByVal value As Integer) As UnitTypeEnum
            Return New UnitTypeEnum(value)
        End Operator

        Public Shared Widening Operator CType(ByVal value As UnitTypeEnum) As Integer
            Return value.mValue
        End Operator

        Public Shared Operator =(ByVal a As UnitTypeEnum, ByVal b As UnitTypeEnum) As Boolean
            Return a.mValue = b.mValue
        End Operator

        Public Shared Operator <>(ByVal a As UnitTypeEnum, ByVal b As UnitTypeEnum) As Boolean
            Return a.mValue <> b.mValue
        End Operator
    End Structure

End Namespace
