Namespace My

    ' The program's start: licence agreement, user rights, folders, database and shared arrays,
    ' all before the main window is created.
    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            StartProgram()
        End Sub

        Friend Shared Sub StartProgram()
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\MiveRo\")
            Dim accepted As String = CStr(key.GetValue("LicenseAccept", ""))
            SharedData.DefaultMode = CInt(Val(key.GetValue("Rights", CStr(SharedData.SecondaryMode))))
            key.Close()
            If accepted <> "1" Then
                Using license As New LicenseForm
                    license.ShowDialog()
                End Using
                key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MiveRo\")
                accepted = CStr(key.GetValue("LicenseAccept", ""))
                key.Close()
                If accepted <> "1" Then End
            End If

            Dim setupFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "MiveRo")
            IO.Directory.CreateDirectory(setupFolder)
            SharedData.UserSetupFile = IO.Path.Combine(setupFolder, "UserSetup.aeps")
            SharedData.DataFolder = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(MyApplication).Assembly.Location), "Data")
            SharedData.Database = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(SharedData.DataFolder, "Compressors.sql"))
            SharedData.Database.Open()
            AllocateSharedArrays()
            SharedData.Calculator = New SubSystems.RP.Rpn
            ' The report's logo texts: blank placeholders.
            SharedData.SelectedEngine = ""
            SharedData.EngineModel = ""
            SharedData.ReportTemplates(0) = IO.File.ReadAllText(IO.Path.Combine(SharedData.DataFolder, "ReportTemplate.rtf"))
        End Sub

        ' The shared structures hold arrays that nothing else allocates; sizes are those the code indexes.
        Private Shared Sub AllocateSharedArrays()
            With SharedData.Project
                ReDim .Cylinders(6)
                For i As Integer = 0 To 6
                    ReDim .Cylinders(i).PsValveStates(1)
                    ReDim .Cylinders(i).PdValveStates(1)
                    ReDim .Cylinders(i).LeftSpacings(2)
                    ReDim .Cylinders(i).RightSpacings(2)
                    ReDim .Cylinders(i).TopSpacings(2)
                    ReDim .Cylinders(i).BottomSpacings(2)
                Next
                ReDim .FrameSpec.WarningMargins(10)
                ReDim .CurrentDriver.Table(5, 2)
            End With
            For i As Integer = 0 To SharedData.AutoSizeResults.Length - 1
                ReDim SharedData.AutoSizeResults(i).CylinderIds(6)
                ReDim SharedData.AutoSizeResults(i).ThrowStages(6)
                ReDim SharedData.AutoSizeResults(i).Driver.Table(5, 2)
            Next
            For i As Integer = 0 To SharedData.CaseSets.Length - 1
                ReDim SharedData.CaseSets(i).SuctionTemps(5)
                ReDim SharedData.CaseSets(i).VvcpSettings(5)
                ReDim SharedData.CaseSets(i).Unloading(5)
            Next
        End Sub
    End Class
End Namespace
