Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a fresh folder that stands for the PC: Mono takes a Windows path such as
''' C:\HDService\Bin\DeployImage.ID as one file name in the working folder.
''' </summary>
Friend Module Machine

    Friend ReadOnly StubsFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))

    Friend Function NewForm(deployImageID As String) As Global.RoboTech.Robotech

        Dim folder As String = Path.Combine(Path.GetTempPath(), "robotech-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        File.WriteAllText("C:\HDService\Bin\DeployImage.ID", deployImageID)

        Return New Global.RoboTech.Robotech()

    End Function

    ''' <summary>
    ''' Puts the stand-in for Windows' cmd.exe first on PATH and links the scripts that Mono starts
    ''' as /HDService/Bin/NAME to it, as stubs/start does.
    ''' </summary>
    Friend Sub UseWindowsStandIn()

        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        If Not path.StartsWith(StubsFolder) Then Environment.SetEnvironmentVariable("PATH", StubsFolder & ":" & path)
        Directory.CreateDirectory("/HDService/Bin")
        For Each script In {"RoboRegRun.cmd", "CreateUshares.CMD"}
            Diagnostics.Process.Start("ln", "-sf " & StubsFolder & "/CMD.EXE /HDService/Bin/" & script).WaitForExit()
        Next

    End Sub

    ''' <summary>Runs one of the form's Private steps, as Robotech_Load does.</summary>
    Friend Sub RunStep(form As Global.RoboTech.Robotech, name As String)

        Try
            GetType(Global.RoboTech.Robotech).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try

    End Sub

End Module
