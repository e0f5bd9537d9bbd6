Imports System.Math
Imports UnitConversion

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CylinderClearanceForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is a public field that any caller can set, and it is 0 until assigned.
    ''' </summary>
    Public RecordIndex As Integer
    ''' <summary>
    ''' This flag defaults to False.
    ''' </summary>
    Private _isLoading As Boolean
    ''' <summary>
    ''' The form starts with no cylinder selected, so code reading this field must allow for
    ''' Nothing.
    ''' </summary>
    Private _currentCylinder As SharedData.Cylinder = Nothing

    ''' <summary>
    ''' These arrays are Nothing until assigned, so reading Length or indexing them before then
    ''' throws NullReferenceException.
    ''' </summary>
    Private _hePsValveIds() As Integer
    Private _hePdValveIds() As Integer
    Private _cePsValveIds() As Integer
    Private _cePdValveIds() As Integer

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Each control field stays Nothing until InitializeComponent assigns it, so any setup code
    ''' that touches a control must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call came from the finalizer, so managed components
            ' must not be touched. The container may be Nothing if no components were ever added.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
