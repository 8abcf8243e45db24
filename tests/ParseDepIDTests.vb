''' <summary>
''' Checks how ParseDepID turns the DeployImage.ID text into the form's labels. The first line is
''' the image name, from which the OS and a GPT default are found, and each later KEY = value line
''' fills one label. Keys match in any case and values are trimmed, while settings left out keep the
''' values the designer gave.
''' </summary>
Public Class ParseDepIDTests

    <Fact>
    Public Sub FillsTheLabelsFromTheDeploymentSettings()

        Dim form = NewForm("Lab Win10 Pro 22H2
DRIVESCHEME = C D EF
D-SIZE = 50000
E-LABEL = Data
F-LABEL = Scratch
C-VMSIZE = 1024
D-VMSIZE = 4096
VAULT-DRIVE = E
USER-DIR1 = E:\Data\Users
USER-SHARE1 = E:\Data\Projects
GPTDATAVOL = D
BOOTMODE = Legacy
")
        RunStep(form, "ParseDepID")

        Assert.Equal("Lab Win10 Pro 22H2", form.LABimage.Text)
        ' The OS comes from the image name, here Win10.
        Assert.Equal("Win10", form.lbOS.Text)
        Assert.Equal("C D EF", form.lbDS.Text)
        Assert.Equal("50000", form.lbDSIZE.Text)
        Assert.Equal("Data", form.lbEVOL.Text)
        Assert.Equal("Scratch", form.lbFVOL.Text)
        Assert.Equal("1024", form.lbCVM.Text)
        Assert.Equal("4096", form.lbDVM.Text)
        Assert.Equal("E", form.lbVAULT.Text)
        Assert.Equal("E:\Data\Users", form.lbUD1.Text)
        Assert.Equal("E:\Data\Projects", form.lbUS1.Text)
        Assert.Equal("D", form.lbGPTDV.Text)
        Assert.Equal("Legacy", form.lbBM.Text)

    End Sub

    <Fact>
    Public Sub FindsTheOSFromTheImageName()

        ' A written form such as win-7 still counts as Win7, and both Win7 and W2K8 set lbGPTDV to
        ' None.
        Dim form = NewForm("Lab win-7 x64")
        RunStep(form, "ParseDepID")
        Assert.Equal("Win7", form.lbOS.Text)
        Assert.Equal("None", form.lbGPTDV.Text)

        form = NewForm("Server Win 2008 R2")
        RunStep(form, "ParseDepID")
        Assert.Equal("W2K8", form.lbOS.Text)
        Assert.Equal("None", form.lbGPTDV.Text)

        ' A GPTDATAVOL line still overrides the None that Win7 sets.
        form = NewForm("Win7 Lab
GPTDATAVOL = E")
        RunStep(form, "ParseDepID")
        Assert.Equal("E", form.lbGPTDV.Text)

        ' The later check wins.
        form = NewForm("Win8 upgraded to Win2012")
        RunStep(form, "ParseDepID")
        Assert.Equal("W2K12", form.lbOS.Text)
        ' W2K12 sets GPTDATAVOL to ALL.
        Assert.Equal("ALL", form.lbGPTDV.Text)

        form = NewForm("Linux Lab")
        RunStep(form, "ParseDepID")
        ' A name that matches no OS gives Unknown.
        Assert.Equal("Unknown", form.lbOS.Text)

    End Sub

    <Fact>
    Public Sub ReadsKeysOfAnyCaseAndTrimsValues()

        ' One file holds stray spaces, keys in mixed case, an unknown key and a key without a
        ' value.
        Dim form = NewForm("Image
  d-size   =  25000  
e-Label=My Data
DRIVESCHEME = c d e
DiskScheme = c de
vault-disk = f
NO-SUCH-KEY = 1
F-LABEL
")
        RunStep(form, "ParseDepID")

        Assert.Equal("25000", form.lbDSIZE.Text)
        Assert.Equal("My Data", form.lbEVOL.Text)
        ' DiskScheme comes later in the file and also fills lbDS, upper-cased, so C DE replaces C
        ' D E.
        Assert.Equal("C DE", form.lbDS.Text)
        ' vault-disk fills the same label as VAULT-DRIVE, upper-cased.
        Assert.Equal("F", form.lbVAULT.Text)
        ' Settings missing from the file, and a line without "=", keep the designer values.
        Assert.Equal("", form.lbFVOL.Text)
        Assert.Equal("Temp_D", form.lbDVOL.Text)
        Assert.Equal("200", form.lbCVM.Text)
        Assert.Equal("8000", form.lbDVM.Text)
        Assert.Equal("Default", form.lbESIZE.Text)
        Assert.Equal("UEFI", form.lbBM.Text)

    End Sub

End Class
