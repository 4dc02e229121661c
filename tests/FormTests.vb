''' <summary>The main form's jobs, run in this process on the tests' X display.</summary>
Public Class FormTests
    Implements IDisposable

    Shared Sub New()
        ' Done writes to Mono's registry: point it at a folder of the tests' own, never the machine's.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    ''' <summary>Lets the closed windows leave the X display that the tests share.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the button and hands the dialog that the click opens to answer, from a
    ''' timer that ticks in the dialog's modal loop.</summary>
    Private Shared Sub ClickAndAnswer(ByVal button As Button, ByVal answer As Action(Of Form))
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If dialog IsNot button.FindForm() Then
                                               timer.Stop()
                                               answer(dialog)
                                               Return
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
    End Sub

    Private Shared Function ControlsOf(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(child) ControlsOf(child).Concat({child}))
    End Function

    Private Shared Sub Press(ByVal dialog As Form, ByVal text As String)
        ControlsOf(dialog).OfType(Of Button)().First(Function(button) button.Text = text).PerformClick()
    End Sub

    <Fact>
    Public Sub BrowsePutsThePickedIconInTheIconBoxAndCancelKeepsIt()
        Dim picked As String = Path.Combine(Path.GetTempPath(), "picked.ico")
        File.WriteAllBytes(picked, New Byte() {})
        Using form As New main()
            form.Show()
            ClickAndAnswer(form.Button2, Sub(dialog)
                                             ControlsOf(dialog).OfType(Of ComboBox)().First(Function(box) box.Text = "").Text = picked
                                             Press(dialog, "Open")
                                         End Sub)
            Assert.Equal(picked, form.iconloc.Text)
            ClickAndAnswer(form.Button2, Sub(dialog) Press(dialog, "Cancel"))
            Assert.Equal(picked, form.iconloc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheAboutWindowWithTheTitlePicture()
        Using form As New main()
            form.Show()
            form.AboutToolStripMenuItem.PerformClick()
        End Using
        Using shown As about = Application.OpenForms.OfType(Of about)().Single()
            Assert.Equal(Start_Menu_Icon_Maker.My.Resources.title.Size, shown.PictureBox1.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub DoneWritesTheStartMenuItemAndShowsItsSuccess()
        Registry.ClassesRoot.DeleteSubKeyTree(SeedKeys.Keys(0), False)
        SeedKeys.Main()
        Dim message As String = Nothing
        Using form As New main()
            form.Show()
            form.IconText.Text = "Messenger"
            form.iconloc.Text = "/icons/messenger.ico"
            form.IconRCText.Text = "Open Messenger"
            form.Command.Text = "/usr/bin/messenger"
            ClickAndAnswer(form.Button1, Sub(dialog)
                                             message = dialog.Text
                                             dialog.Close()
                                         End Sub)
        End Using
        Assert.Equal("Success", message)
        Dim item As RegistryKey = Registry.ClassesRoot.OpenSubKey(SeedKeys.Keys(0))
        Assert.Equal("Messenger", item.GetValue(""))
        Assert.Equal("/icons/messenger.ico", item.OpenSubKey("DefaultIcon").GetValue(""))
        Dim server As RegistryKey = item.OpenSubKey("InProcServer32")
        Assert.Equal(RegistryValueKind.ExpandString, server.GetValueKind(""))
        Assert.Equal("%SystemRoot%\system32\shdocvw.dll", server.GetValue("", Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames))
        Assert.Equal("Apartment", server.GetValue("ThreadingModel"))
        Assert.Equal("{3f454f0e-42ae-4d7c-8ea3-328250d6e272}", item.OpenSubKey("Instance").GetValue("CLSID"))
        Dim bag As RegistryKey = item.OpenSubKey("Instance\InitPropertyBag")
        Assert.Equal("{13709620-C279-11CE-A49E-444553540000}", bag.GetValue("CLSID"))
        Assert.Equal("ShellExecute", bag.GetValue("method"))
        Assert.Equal("Open Messenger", bag.GetValue("Command"))
        Assert.Equal("/usr/bin/messenger", bag.GetValue("Param1"))
        Assert.Equal("", item.OpenSubKey("shellex\ContextMenuHandlers\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}").GetValue(""))
        Assert.Equal("", item.OpenSubKey("shellex\MayChangeDefaultMenu").GetValue(""))
        Dim folder As RegistryKey = item.OpenSubKey("ShellFolder")
        Assert.Equal(RegistryValueKind.DWord, folder.GetValueKind("Attributes"))
        Assert.Equal(0, folder.GetValue("Attributes"))
    End Sub

    <Fact>
    Public Sub DoneStopsAtAnAbsentKeyAndKeepsWhatItWroteBefore()
        Registry.ClassesRoot.DeleteSubKeyTree(SeedKeys.Keys(0), False)
        Registry.ClassesRoot.CreateSubKey(SeedKeys.Keys(0)).Close()
        Using form As New main()
            form.Show()
            form.IconText.Text = "Messenger"
            Assert.Throws(Of NullReferenceException)(Sub() form.Button1.PerformClick())
        End Using
        Assert.Equal("Messenger", Registry.ClassesRoot.OpenSubKey(SeedKeys.Keys(0)).GetValue(""))
    End Sub

End Class
