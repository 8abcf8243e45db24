''' <summary>
''' Checks that KillRoboRegRun, working on a registry export file, removes the unattendSetup Run
''' value and keeps the other two. It also checks that the step deletes its RoboRegRun.TMP work
''' file.
''' </summary>
Public Class KillRoboRegRunTests

    <Fact>
    Public Sub DeletesTheRunValueNamedUnattendAndNoOther()

        NewForm("Image")
        File.WriteAllText("registry.reg", "[HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Run]
""SecurityHealth""=""C:\\Windows\\System32\\SecurityHealthSystray.exe""
""unattendSetup""=""C:\\Windows\\Setup\\Scripts\\Setup.cmd""
""Updater""=""C:\\Tools\\Updater.exe""
")
        UseWindowsStandIn()
        ' This step needs no settings, so a plain new form is used once NewForm has made the
        ' working folder.
        RunStep(New Global.RoboTech.Robotech(), "KillRoboRegRun")

        Dim registry = File.ReadAllText("registry.reg")
        Assert.DoesNotContain("unattendSetup", registry)
        Assert.Contains("""SecurityHealth""", registry)
        Assert.Contains("""Updater""", registry)
        Assert.False(File.Exists("C:\HDService\Bin\RoboRegRun.TMP"))

    End Sub

End Class
