Imports System.Diagnostics

''' <summary>
''' Runs the whole program through the stubs folder's start script on an example machine and checks
''' what it leaves behind. The checks cover the diskpart commands, the page file and user account
''' commands, the share, the registry changes, the RoboToo RunOnce entry and the files left in the
''' work folder. The script prints the work folder on its first output line. The rest of its output
''' is read only so the process can finish.
''' </summary>
Public Class WholeRunTests

    ''' <summary>
    ''' Reads the RoboToo RunOnce value in a new application domain: Mono keeps a domain's registry
    ''' keys as that domain first read them, and the program writes the value from its own process.
    ''' </summary>
    Private Shared Function RoboTooRunOnce() As Object

        ' The new domain takes the test domain's setup so it loads the same assemblies, and the
        ' value comes back through SetData and GetData.
        Dim domain = AppDomain.CreateDomain("registry", Nothing, AppDomain.CurrentDomain.SetupInformation)
        domain.DoCallBack(Sub() AppDomain.CurrentDomain.SetData("RoboToo", My.Computer.Registry.GetValue(
                              "HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\RunOnce", "Ixrolor RoboToo", Nothing)))
        Return domain.GetData("RoboToo")

    End Function

    <Fact>
    Public Sub StartRunsEveryStepOnTheExampleMachine()

        ' The value is removed and flushed first, so the later check can pass only if the run
        ' writes it.
        Using runOnce = My.Computer.Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\RunOnce")
            runOnce.DeleteValue("Ixrolor RoboToo", False)
            runOnce.Flush()
        End Using
        Assert.Null(RoboTooRunOnce())

        Dim start As New ProcessStartInfo("bash", "start") With {.WorkingDirectory = StubsFolder, .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim work As String
        Using run = Process.Start(start)
            work = run.StandardOutput.ReadLine()
            ' Reading to the end stops a full output pipe from blocking the script before it
            ' exits.
            run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Assert.Equal(0, run.ExitCode)
        End Using
        Dim log = File.ReadAllLines(Path.Combine(work, "windows.log"))

        ' D goes on disk 1 with a GPT conversion and size 40000, while E and F share disk 2 with
        ' no conversion and no size.
        Assert.Equal({"diskpart: Select disk 1", "diskpart: convert gpt noerr", "diskpart: create part pri size=40000 noerr",
                      "diskpart: FORMAT FS=NTFS LABEL=""Temp_D"" QUICK", "diskpart: assign letter d noerr",
                      "diskpart: Select disk 2", "diskpart: create part pri noerr", "diskpart: FORMAT FS=NTFS LABEL=""Data"" QUICK", "diskpart: assign letter e noerr",
                      "diskpart: Select disk 2", "diskpart: create part pri noerr", "diskpart: FORMAT FS=NTFS LABEL=""Scratch"" QUICK", "diskpart: assign letter f noerr"},
                     log.Where(Function(line) line.StartsWith("diskpart: ")))
        ' C's page file gets 2048 and D's gets 8192, with the same initial and maximum size.
        Assert.Contains("wmic.exe pagefileset where name=""C:\\pagefile.sys"" set InitialSize=2048,MaximumSize=2048", log)
        Assert.Contains("wmic.exe pagefileset where name=""D:\\pagefile.sys"" set InitialSize=8192,MaximumSize=8192", log)
        Assert.Contains("net share: Projects = E:\Data\Projects", log)
        Assert.Contains("net user Student /add", log)
        Assert.Contains("wmic.exe useraccount where name=""Student"" set PasswordExpires=False", log)
        ' Logging off is the last command the run gives.
        Assert.Equal("shutdown /l: logged off", log.Last())

        Dim registry = File.ReadAllText(Path.Combine(work, "registry.reg"))
        Assert.Contains("""Room""=""B12""", registry)
        ' The unattend Run value is gone, while other Run values stay.
        Assert.DoesNotContain("UnattendRun", registry)
        Assert.Contains("""SecurityHealth""", registry)
        Assert.Equal("C:\HDService\Bin\RoboToo.exe", RoboTooRunOnce())

        ' Only these entries may remain in the work folder, compared in ordinal order.
        Assert.Equal({"C:\HDService\Bin\DeployImage.ID", "C:\HDService\Bin\RoboDone.cmd", "E:\Data\Projects", "E:\Data\Users", "E:\Vault", "registry.reg", "windows.log"},
                     Directory.GetFileSystemEntries(work).Select(Function(entry) Path.GetFileName(entry)).OrderBy(Function(name) name, StringComparer.Ordinal))

    End Sub

End Class
