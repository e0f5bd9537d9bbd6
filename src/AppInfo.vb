''' <summary>
''' The names under which the forms reach the running program: AppInfo.Analysis.PerformanceData and
''' OwnerForm are the main window (My.Forms.MainForm), AppRoot.ApplicationLifetime is My.Application.
''' </summary>
Friend Module AppInfo

    Friend NotInheritable Class Analysis

        Friend Shared ReadOnly Property PerformanceData() As MainForm
            Get
                Return My.Forms.MainForm
            End Get
        End Property

        Friend Shared ReadOnly Property OwnerForm() As Form
            Get
                Return My.Forms.MainForm
            End Get
        End Property
    End Class
End Module

Friend Module AppRoot

    Friend ReadOnly Property ApplicationLifetime() As My.MyApplication
        Get
            Return My.Application
        End Get
    End Property
End Module
