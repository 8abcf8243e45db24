''' <summary>
''' Checks that CreateDIRSandSHARES creates a user share folder whose path holds a space, and logs a
''' net share named after the path's last folder.
''' </summary>
Public Class CreateDIRSandSHARESTests

    <Fact>
    Public Sub SharesAPathThatHoldsASpace()

        Dim form = NewForm("Image")
        File.WriteAllText("windows.log", "")
        UseWindowsStandIn()
        form.lbUS1.Text = "E:\Lab Data\Projects"
        RunStep(form, "CreateDIRSandSHARES")

        Assert.Contains("net share: Projects = E:\Lab Data\Projects", File.ReadAllLines("windows.log"))
        Assert.True(Directory.Exists("E:\Lab Data\Projects"))

    End Sub

End Class
