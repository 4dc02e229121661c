Imports Microsoft.Win32

Public Class main
    Private Declare Function ShellExecute Lib "shell32.dll" Alias _
        "ShellExecuteA" (ByVal hwnd As Long, _
                         ByVal lpOperation As String, _
                         ByVal lpFile As String, _
                         ByVal lpParameters As String, _
                         ByVal lpDirectory As String, _
                         ByVal nShowCmd As Long) As Long

    ''' <summary>
    ''' Each key is opened with OpenSubKey, which returns Nothing when the key is absent, so every
    ''' key here must already exist under HKEY_CLASSES_ROOT and be writable. The writes run in
    ''' sequence, so a failure partway leaves the earlier values already changed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim regkeyCLID As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}", _
         True)
        regkeyCLID.SetValue("", IconText.Text)

        Dim regkeyIcon As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\DefaultIcon", _
         True)
        regkeyIcon.SetValue("", iconloc.Text)

        Dim regkeyServer As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\InProcServer32", _
         True)
        ' ExpandString keeps %SystemRoot% unexpanded in the registry, so it is resolved when the
        ' value is read.
        regkeyServer.SetValue("", "%SystemRoot%\system32\shdocvw.dll", _
                              RegistryValueKind.ExpandString)
        regkeyServer.SetValue("ThreadingModel", "Apartment")

        Dim regkeyInstance As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\Instance", _
         True)
        regkeyInstance.SetValue("CLSID", "{3f454f0e-42ae-4d7c-8ea3-328250d6e272}")

        Dim regkeybag As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\Instance\InitPropertyBag", _
         True)
        regkeybag.SetValue("CLSID", "{13709620-C279-11CE-A49E-444553540000}")
        regkeybag.SetValue("method", "ShellExecute")
        ' The "Command" value takes the right-click label from IconRCText, while "Param1" takes
        ' the target from the box named Command.
        regkeybag.SetValue("Command", IconRCText.Text)
        regkeybag.SetValue("Param1", Command.Text)

        Dim regkeyShel As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex", _
         True)


        Dim regkeysubsh As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex\ContextMenuHandlers", _
         True)

        Dim regkeysubsh2 As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex\ContextMenuHandlers\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}", _
         True)
        regkeysubsh2.SetValue("", "")

        Dim regkeysubsh3 As RegistryKey = Registry.ClassesRoot.OpenSubKey _
       ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex\MayChangeDefaultMenu", _
        True)
        regkeysubsh3.SetValue("", "")

        Dim regkeyShelFold As RegistryKey = Registry.ClassesRoot.OpenSubKey _
        ("CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\ShellFolder", _
         True)
        ' With the DWord kind the string is converted to an integer, so "00000000" is stored as 0.
        regkeyShelFold.SetValue("Attributes", "00000000", RegistryValueKind.DWord)
        MessageBox.Show("Success... Your Icon Has Been Added! Please Log Off and Logon Again To See Icon!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        about.Show()
    End Sub

    ''' <summary>
    ''' End stops the process at once, so form closing events do not run.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim strFileSelected As String
        Dim openfile As New OpenFileDialog()
        openfile.DefaultExt = ".ico"
        openfile.Filter = "Icons (*.ico)|*.ico"
        openfile.ShowDialog()

        ' The ShowDialog result is ignored. On cancel FileNames is empty and iconloc keeps its
        ' text. Only one file can be picked, so the loop runs at most once.
        If openfile.FileNames.Length > 0 Then
            For Each strFileSelected In openfile.FileNames()
                iconloc.Text = strFileSelected
            Next
        End If
    End Sub

End Class
