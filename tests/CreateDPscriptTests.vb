Public Class CreateDPscriptTests

    ''' <summary>The diskpart script that CreateDPscript writes for these settings and system disk.</summary>
    Private Shared Function PartitionScript(systemDisk As String, deployImageID As String) As String()

        Dim form = NewForm(deployImageID)
        RunStep(form, "ParseDepID")
        form.lbPD.Text = systemDisk
        RunStep(form, "CreateDPscript")

        Return File.ReadAllLines("C:\HDService\Bin\PartForLab.TXT").Where(Function(line) line.StartsWith("Select disk")).ToArray()

    End Function

    <Fact>
    Public Sub PlacesEachVolumeOnTheNextDiskPassingTheSystemDisk()

        Assert.Equal({"Select disk 1", "Select disk 2", "Select disk 3"}, PartitionScript("0", "Image
DRIVESCHEME = C D E F"))

        ' The example in CreateDPscript's comment.
        Assert.Equal({"Select disk 0", "Select disk 1", "Select disk 3"}, PartitionScript("2", "Image
DRIVESCHEME = C D E F"))

        ' Letters with no space between them share a disk; after C they share the system disk.
        Assert.Equal({"Select disk 0", "Select disk 1", "Select disk 1"}, PartitionScript("0", "Image
DRIVESCHEME = CD EF"))

        ' A letter outside D to L adds nothing and keeps the disk.
        Assert.Equal({"Select disk 1", "Select disk 1"}, PartitionScript("0", "Image
DRIVESCHEME = C DXE"))

    End Sub

    <Fact>
    Public Sub ConvertsToGptTheDisksThatGPTDATAVOLNames()

        Dim form = NewForm("Image
DRIVESCHEME = C D E
GPTDATAVOL = ALL")
        RunStep(form, "ParseDepID")
        RunStep(form, "CreateDPscript")
        Assert.Equal(2, File.ReadAllLines("C:\HDService\Bin\PartForLab.TXT").Count(Function(line) line = "convert gpt noerr"))

        form = NewForm("Image
DRIVESCHEME = C D E
GPTDATAVOL = E")
        RunStep(form, "ParseDepID")
        RunStep(form, "CreateDPscript")
        Dim lines = File.ReadAllLines("C:\HDService\Bin\PartForLab.TXT")
        Assert.Equal("convert gpt noerr", lines(Array.IndexOf(lines, "Select disk 2") + 1))
        Assert.Equal(1, lines.Count(Function(line) line = "convert gpt noerr"))

        form = NewForm("Win7 Image
DRIVESCHEME = C D E")
        RunStep(form, "ParseDepID")
        RunStep(form, "CreateDPscript")
        Assert.DoesNotContain("convert gpt noerr", File.ReadAllLines("C:\HDService\Bin\PartForLab.TXT"))

    End Sub

    <Fact>
    Public Sub GivesASizeOnlyWhereOneIsSet()

        Dim form = NewForm("Image
DRIVESCHEME = C D E
E-SIZE = 500
E-LABEL = Data")
        RunStep(form, "ParseDepID")
        RunStep(form, "CreateDPscript")

        Assert.Equal({"Select disk 1", "convert gpt noerr", "create part pri noerr", "FORMAT FS=NTFS LABEL=Temp_D QUICK", "assign letter d noerr",
                      "Select disk 2", "convert gpt noerr", "create part pri size=500 noerr", "FORMAT FS=NTFS LABEL=Data QUICK", "assign letter e noerr"},
                     File.ReadAllLines("C:\HDService\Bin\PartForLab.TXT"))

    End Sub

    <Fact>
    Public Sub LetsGetPhysicalReadsTheSystemDiskFromDiskpart()

        Dim form = NewForm("Image")
        UseWindowsStandIn()
        Environment.SetEnvironmentVariable("ROBOTECH_SYSTEM_DISK", "12")
        Try
            RunStep(form, "LetsGetPhysical")
        Finally
            Environment.SetEnvironmentVariable("ROBOTECH_SYSTEM_DISK", Nothing)
        End Try

        Assert.Equal("12", form.lbPD.Text)
        Assert.False(File.Exists("C:\HDService\Bin\SystemPhysical.NUM"))

    End Sub

End Class
