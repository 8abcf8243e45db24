''' <summary>
''' Checks the diskpart script that CreateDPscript writes to PartForLab.TXT: which disk each
''' DRIVESCHEME letter lands on, which disks get a GPT conversion, and how sizes and labels are
''' written. Each case starts a fresh form from a settings text and runs ParseDepID to fill the
''' labels. It then sets the system disk in lbPD and only after that generates the script, so the
''' order of these calls matters.
''' </summary>
Public Class CreateDPscriptTests

    ''' <summary>The diskpart script that CreateDPscript writes for these settings and system disk.</summary>
    Private Shared Function PartitionScript(systemDisk As String, deployImageID As String) As String()

        Dim form = NewForm(deployImageID)
        RunStep(form, "ParseDepID")
        form.lbPD.Text = systemDisk
        RunStep(form, "CreateDPscript")

        ' The script is read back from the working folder, where the Windows path is one file
        ' name.
        Return File.ReadAllLines("C:\HDService\Bin\PartForLab.TXT")

    End Function

    Private Shared Function SelectedDisks(systemDisk As String, deployImageID As String) As String()

        ' Only the Select disk lines are kept, in order, so each case compares the disk chosen for
        ' each volume.
        Return PartitionScript(systemDisk, deployImageID).Where(Function(line) line.StartsWith("Select disk")).ToArray()

    End Function

    <Fact>
    Public Sub PlacesEachVolumeOnTheNextDiskPassingTheSystemDisk()

        ' With system disk 0, the volumes after C take disks 1, 2 and 3 in turn.
        Assert.Equal({"Select disk 1", "Select disk 2", "Select disk 3"}, SelectedDisks("0", "Image
DRIVESCHEME = C D E F"))

        ' The example in CreateDPscript's comment.
        Assert.Equal({"Select disk 0", "Select disk 1", "Select disk 3"}, SelectedDisks("2", "Image
DRIVESCHEME = C D E F"))

        ' Letters with no space between them share a disk; after C they share the system disk.
        Assert.Equal({"Select disk 0", "Select disk 1", "Select disk 1"}, SelectedDisks("0", "Image
DRIVESCHEME = CD EF"))

        ' A letter outside D to L adds nothing and keeps the disk.
        Assert.Equal({"Select disk 1", "Select disk 1"}, SelectedDisks("0", "Image
DRIVESCHEME = C DXE"))

    End Sub

    <Fact>
    Public Sub ConvertsToGptTheDisksThatGPTDATAVOLNames()

        ' ALL converts every data disk, so D and E give two convert lines.
        Assert.Equal(2, PartitionScript("0", "Image
DRIVESCHEME = C D E
GPTDATAVOL = ALL").Count(Function(line) line = "convert gpt noerr"))

        Dim lines = PartitionScript("0", "Image
DRIVESCHEME = C D E
GPTDATAVOL = E")
        ' Naming only E puts the single convert line straight after E's Select disk 2.
        Assert.Equal("convert gpt noerr", lines(Array.IndexOf(lines, "Select disk 2") + 1))
        Assert.Equal(1, lines.Count(Function(line) line = "convert gpt noerr"))

        ' A Win7 image gives no GPT conversion at all.
        Assert.DoesNotContain("convert gpt noerr", PartitionScript("0", "Win7 Image
DRIVESCHEME = C D E"))

    End Sub

    <Fact>
    Public Sub GivesASizeOnlyWhereOneIsSet()

        ' D has no SIZE setting, so its create line has no size and it keeps the default label
        ' Temp_D, while E's 500 becomes size=500.
        Assert.Equal({"Select disk 1", "convert gpt noerr", "create part pri noerr", "FORMAT FS=NTFS LABEL=""Temp_D"" QUICK", "assign letter d noerr",
                      "Select disk 2", "convert gpt noerr", "create part pri size=500 noerr", "FORMAT FS=NTFS LABEL=""Data"" QUICK", "assign letter e noerr"},
                     PartitionScript("0", "Image
DRIVESCHEME = C D E
E-SIZE = 500
E-LABEL = Data"))

    End Sub

    <Fact>
    Public Sub QuotesALabelThatHoldsASpace()

        Assert.Contains("FORMAT FS=NTFS LABEL=""Lab Data"" QUICK", PartitionScript("0", "Image
DRIVESCHEME = C D
D-LABEL = Lab Data"))

    End Sub

    <Fact>
    Public Sub LetsGetPhysicalReadsTheSystemDiskFromDiskpart()

        Dim form = NewForm("Image")
        UseWindowsStandIn()
        ' The variable sets the disk number that the stubbed diskpart reports, and Finally clears
        ' it so later tests never see it.
        Environment.SetEnvironmentVariable("ROBOTECH_SYSTEM_DISK", "12")
        Try
            RunStep(form, "LetsGetPhysical")
        Finally
            Environment.SetEnvironmentVariable("ROBOTECH_SYSTEM_DISK", Nothing)
        End Try

        Assert.Equal("12", form.lbPD.Text)
        ' The work file that held diskpart's answer must be deleted after it is read.
        Assert.False(File.Exists("C:\HDService\Bin\SystemPhysical.NUM"))

    End Sub

End Class
