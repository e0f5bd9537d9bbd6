''' <summary>
''' Displays and changes the rights mode held in SharedData.DefaultMode, shown as Administrator for
''' 1 and End User for 2. The update button picks the mode from the text box and, only if it
''' changed, stores it in the registry, saves the setup file and restarts the application.
''' </summary>
Public Class UserRightsForm

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub UserRights_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplayCurrentUserRights()
    End Sub

    Private Sub DisplayCurrentUserRights()
        ' Any mode other than 1 or 2 leaves the label text unchanged.
        Select Case SharedData.DefaultMode
            Case 1
                lblUserRights.Text = "Administrator"
            Case 2
                lblUserRights.Text = "End User"
        End Select
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim OldRights As Integer = SharedData.DefaultMode
        ' Any text that is not an exact match, including an empty box, selects mode 2.
        If (TextBox1.Text = SharedData.EncodeText("66x11511511212068x11211011311510211611610611211150x58x54x54x")) Then
            SharedData.DefaultMode = 1
        Else
            SharedData.DefaultMode = 2
        End If
        If OldRights <> SharedData.DefaultMode Then ' user rights have changed
            Dim regKey As Microsoft.Win32.RegistryKey
            ' The key is opened writable under the current user's hive, and the mode is stored as
            ' text, for example "2".
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\MiveRo\", True)
            regKey.SetValue("Rights", CStr(SharedData.DefaultMode))
            regKey.Close()
            DisplayCurrentUserRights()
            ' after we change user rights, we must restart the program
            Application.DoEvents()
            Dim oButtonPress As New ACI_Message_Box.ACIMsgBox
            Call oButtonPress.Display("The program needs to restart to take this change into affect. Current work will be saved and restored when the program starts up again.", vbOKOnly, "Contoso Industrial", "", SharedData.Translations.GetString("sOk"), "", Nothing, Nothing)
            ' ProjectName is switched to the setup file for the save and then restored, and metric
            ' units are forced on only during the save.
            Dim sOldScenario As String = SharedData.ProjectName
            SharedData.ProjectName = SharedData.UserSetupFile
            SharedData.UseMetricUnits = True
            AppInfo.Analysis.PerformanceData.SaveSetupFile()
            SharedData.UseMetricUnits = False
            SharedData.ProjectName = sOldScenario
            Application.Restart()
        End If
    End Sub
End Class
