' Runs once on a freshly deployed Windows machine and finishes the disk and system setup before
' handing off to a follow-up program. Load calls every step in a fixed order on the UI thread. It
' waits while the progress bar fills and makes sure the deployment USB media has been removed. It
' then reads C:\HDService\Bin\DeployImage.ID into the form's labels, and later steps read those
' label texts as their settings. Next it finds the system disk, moves CD and removable drive
' letters out of the way, and partitions the other disks with diskpart. It sets page files and
' creates folders and shares, runs optional command and registry files, and adjusts the Run and
' RunOnce keys. Last, it starts a script that deletes this executable and logs the user off.
Imports System.IO
Imports System.Threading
Public Class Robotech
    ''' <summary>
    ''' Every step below is synchronous and runs on the UI thread. Refresh and DoEvents are the only
    ''' things that repaint the form or handle clicks between steps.
    ''' </summary>
    Private Sub Robotech_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The form is shown and kept on top before the long blocking work starts, so its status
        ' label and progress bar stay visible.
        Show()
        Me.TopMost = True

        Me.Refresh()
        Application.DoEvents()


        ' Blocks until the progress bar has filled. It returns only after IsDeployMediaPresent
        ' stops finding deployment media, which can take several rounds.
        Call waitaspell()

        ' Must run before every later step, because they read their settings from the labels this
        ' fills, such as lbDS, the size, label and VM labels, lbVAULT and the user share and
        ' directory labels.
        Call ParseDepID()

        ' Sets lbPD to the system disk number, which CreateDPscript needs in order to lay out
        ' disks in the right order.
        Call LetsGetPhysical()
        Call ChangeCDletters()
        Call ChangeREMdrvletters()

        ' Runs after the CD letters have moved to X–Z and the removable letters to W and downward,
        ' so they are out of the way before the diskpart script assigns letters d through l.
        Call PrepAllDrives()
        Call SetVM()
        Call CreateDIRSandSHARES()
        Call ExecuteHDstandRBT()
        Call MergeHDstandREG()
        ' Adds RoboToo.exe to RunOnce, so it starts at the logon that follows the log-off
        ' triggered by RoboDone.cmd.
        Call RoboTooStartup()
        Call KillRoboRegRun()

        ' The script is written first, and then EXERoboDoneCMD starts it without waiting for it to
        ' finish.
        Call CreateRoboDoneCMD()
        Call EXERoboDoneCMD()

        Application.DoEvents()

        ' This pause ends the process about 3.5 s after RoboDone.cmd starts. That falls inside the
        ' script's roughly five-second ping delay, so this executable has exited before the script
        ' deletes it.
        Thread.Sleep(3500)

        End
    End Sub

    ''' <summary>
    ''' Fills the progress bar one PerformStep at a time, pausing 50 ms per step, so the total wait
    ''' is the bar's Maximum times 50 ms plus repaint time. It then checks for deployment media.
    ''' Because IsDeployMediaPresent calls this method again when it finds media, the two methods
    ''' recurse until the media is gone.
    ''' </summary>
    Private Sub waitaspell()

        PBARstatus.Value = 0
        ' Starting from 0 means each call, including a repeat after media is found, fills the bar
        ' from empty again.
        For t As Integer = 1 To PBARstatus.Maximum

            ' From the 30th step onward the label shows the wait message. It replaces any earlier
            ' text, including the "remove media" message set by IsDeployMediaPresent.
            If t = 30 Then LABstatus.Text = "RoboTech is waiting for disk filesystems to stabilize..."
            PBARstatus.PerformStep()

            Me.Refresh()
            Application.DoEvents()
            Thread.Sleep(50)

            Application.DoEvents()
            Me.Refresh()
        Next

        ' This can lead back into waitaspell, so the wait-and-check cycle repeats until no drive
        ' holds both marker files.
        IsDeployMediaPresent()

    End Sub
    ''' <summary>
    ''' Looks for deployment media on drive letters c through w. The media is identified by having
    ''' both \Sources\Boot.WIM and \Disk.ID. When found, it shows a modal prompt and then waits and
    ''' checks again.
    ''' </summary>
    Private Sub IsDeployMediaPresent()

        ' Any error while probing drives or files is skipped, and the loop goes on to the next
        ' letter.
        On Error Resume Next

        Dim DepMediaResult As Integer = 0

        Dim RemoveMediaMsg As String = "Please remove the Ixrolor OS Deployment Wizard USB media, then press OK"

        Dim DriveLetter As Object
        Dim DrvFsPath As String

        ' 99 through 119 are the ASCII codes for "c" through "w". LogicalDriveExists upper-cases
        ' the letter before comparing, so lower case works here.
        For DriveLetter = 99 To 119

            If LogicalDriveExists(Chr(DriveLetter)) Then

                DrvFsPath = Chr(DriveLetter) & ":"
                ' Both files are required. A drive that holds only one of them is not treated as
                ' deployment media.
                If File.Exists(DrvFsPath & "\Sources\Boot.WIM") And _
                    File.Exists(DrvFsPath & "\Disk.ID") Then

                    LABstatus.Text = "RoboTech is waiting for you to remove the Ixrolor OS Deployment Wizard USB media..."
                    MessageBox.Show(Me, RemoveMediaMsg, "Deployment Wizard media detected!")
                    ' Setting the loop variable to its upper bound makes Next step past 119 and
                    ' end the loop, so only the first matching drive triggers a prompt.
                    DriveLetter = 119
                    DepMediaResult = 1

                End If
            End If

        Next

        ' When media was found, the method waits again, and that wait calls this method again to
        ' re-check. It stops only when a full scan finds no matching drive.
        If DepMediaResult = 1 Then
            LABstatus.Text = "RoboTech is waiting for disk filesystems to stabilize..."
            waitaspell()
        End If

    End Sub
    ''' <summary>
    ''' Reads DeployImage.ID line by line. The first line names the image and is also used to guess
    ''' the OS. Every line that contains "=" is split into a key and a value, and the value is
    ''' stored in the label that matches the key.
    ''' </summary>
    Private Sub ParseDepID()

        PBARstatus.Value = 30

        LABstatus.Text = "Parsing DeployImage.ID..."
        Me.Refresh()

        Dim value As String
        Dim position As Integer
        Dim before As String

        Dim count As Integer
        count = 0

        ' The reader is late-bound as Object, so Peek, ReadLine and Close are resolved at run
        ' time.
        Dim sr As Object = File.OpenText("C:\HDService\Bin\DeployImage.ID")

        Do While sr.Peek <> -1

            count = count + 1
            Dim line As Object = sr.ReadLine()


            ' Only the first line is checked for an OS name. It is also parsed as a key/value line
            ' below if it contains "=".
            If count = 1 Then

                LABimage.Text = line

                ' The text is upper-cased first, so the binary compare acts case-insensitive. Each
                ' OS check is independent, so if the name matches several patterns, the last
                ' matching block sets lbOS.
                If InStr(UCase(LABimage.Text), "WIN7", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 7", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-7", CompareMethod.Binary) _
                    Then

                    lbOS.Text = "Win7"
                    ' Win7 and 2008 images set lbGPTDV to "None", so CreateDPscript writes no GPT
                    ' conversion. A GPTDATAVOL line later in the file still overrides this,
                    ' because the key parse runs afterwards.
                    lbGPTDV.Text = "None"

                End If

                If InStr(UCase(LABimage.Text), "WIN8", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 8", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-8", CompareMethod.Binary) _
                    Then

                    lbOS.Text = "Win8"

                End If

                If InStr(UCase(LABimage.Text), "WIN10", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 10", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-10", CompareMethod.Binary) _
                    Then

                    lbOS.Text = "Win10"

                End If

                If InStr(UCase(LABimage.Text), "WIN2008", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 2008", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-2008", CompareMethod.Binary) _
                    Then
                    lbOS.Text = "W2K8"
                    lbGPTDV.Text = "None"

                End If

                If InStr(UCase(LABimage.Text), "WIN2012", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 2012", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-2012", CompareMethod.Binary) _
                    Then
                    lbOS.Text = "W2K12"

                End If

                If InStr(UCase(LABimage.Text), "WIN2016", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 2016", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-2016", CompareMethod.Binary) _
                    Then
                    lbOS.Text = "W2K16"

                End If

                If InStr(UCase(LABimage.Text), "WIN2019", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN 2019", CompareMethod.Binary) Or _
                    InStr(UCase(LABimage.Text), "WIN-2019", CompareMethod.Binary) _
                    Then
                    lbOS.Text = "W2K19"

                End If
            End If

            ' The line is split at the first "=". Example: "D-SIZE = 51200" has "=" at position 8,
            ' so the value is Mid from 9 trimmed to "51200", and the key is the first 7 characters
            ' trimmed and upper-cased to "D-SIZE".
            If InStr(line, "=", CompareMethod.Binary) Then

                position = InStr(line, "=", CompareMethod.Binary)
                value = Trim(Mid(line, position + 1))

                ' If "=" is the first character, the key is empty and matches no case, so the line
                ' is ignored.
                before = UCase(Trim(line.Substring(0, position - 1)))

                ' Unknown keys are ignored, and a repeated key keeps its last value.
                ' DRIVESCHEME/DISKSCHEME and VAULT-DRIVE/VAULT-DISK are aliases for the same
                ' label. Only those two values are upper-cased. All other values are stored as
                ' written, so later exact comparisons such as "Default" and "ALL" depend on their
                ' case.
                Select Case before

                    Case "DRIVESCHEME"
                        lbDS.Text = UCase(value)
                    Case "DISKSCHEME"
                        lbDS.Text = UCase(value)
                    Case "D-SIZE"
                        lbDSIZE.Text = value
                    Case "E-SIZE"
                        lbESIZE.Text = value
                    Case "F-SIZE"
                        lbFSIZE.Text = value
                    Case "G-SIZE"
                        lbGSIZE.Text = value
                    Case "H-SIZE"
                        lbHSIZE.Text = value
                    Case "I-SIZE"
                        lbISIZE.Text = value
                    Case "J-SIZE"
                        lbJSIZE.Text = value
                    Case "K-SIZE"
                        lbKSIZE.Text = value
                    Case "L-SIZE"
                        lbLSIZE.Text = value
                    Case "D-LABEL"
                        lbDVOL.Text = value
                    Case "E-LABEL"
                        lbEVOL.Text = value
                    Case "F-LABEL"
                        lbFVOL.Text = value
                    Case "G-LABEL"
                        lbGVOL.Text = value
                    Case "H-LABEL"
                        lbHVOL.Text = value
                    Case "I-LABEL"
                        lbIVOL.Text = value
                    Case "J-LABEL"
                        lbJVOL.Text = value
                    Case "K-LABEL"
                        lbKVOL.Text = value
                    Case "L-LABEL"
                        lbLVOL.Text = value
                    Case "C-VMSIZE"
                        lbCVM.Text = value
                    Case "D-VMSIZE"
                        lbDVM.Text = value
                    Case "E-VMSIZE"
                        lbEVM.Text = value
                    Case "F-VMSIZE"
                        lbFVM.Text = value
                    Case "G-VMSIZE"
                        lbGVM.Text = value
                    Case "VAULT-DRIVE"
                        lbVAULT.Text = UCase(value)
                    Case "VAULT-DISK"
                        lbVAULT.Text = UCase(value)
                    Case "USER-SHARE1"
                        lbUS1.Text = value
                    Case "USER-SHARE2"
                        lbUS2.Text = value
                    Case "USER-SHARE3"
                        lbUS3.Text = value
                    Case "USER-DIR1"
                        lbUD1.Text = value
                    Case "USER-DIR2"
                        lbUD2.Text = value
                    Case "USER-DIR3"
                        lbUD3.Text = value
                    Case "GPTDATAVOL"
                        lbGPTDV.Text = value
                    Case "BOOTMODE"
                        lbBM.Text = value

                End Select
            End If
        Loop

        sr.Close()

    End Sub
    ''' <summary>
    ''' Asks diskpart to select the system disk and captures its output in SystemPhysical.NUM. It
    ''' then sets lbPD from the last output line that contains "Disk ".
    ''' </summary>
    Private Sub LetsGetPhysical()

        Dim objWriter As New System.IO.StreamWriter("C:\HDService\Bin\SystemPhysical.TXT")

        ' A one-line diskpart script. Diskpart then reports which disk number it selected.
        objWriter.WriteLine("Select disk=system")
        objWriter.Close()

        Dim DiskpartScript As New Process()
        ' Output is redirected through CMD.EXE because the > redirection needs a shell.
        ' WaitForExit ensures the .NUM file is complete before it is read.
        Dim XDiskpartScript As New ProcessStartInfo("CMD.EXE", "/c diskpart.exe /s C:\HDService\Bin\SystemPhysical.TXT > C:\HDService\Bin\SystemPhysical.NUM")
        DiskpartScript.StartInfo = XDiskpartScript

        DiskpartScript.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        DiskpartScript.Start()

        DiskpartScript.WaitForExit()

        Kill("C:\HDService\Bin\SystemPhysical.TXT")


        Dim DiskpartReport As Object = File.OpenText("C:\HDService\Bin\SystemPhysical.NUM")

        Do While DiskpartReport.Peek <> -1
            Dim ReportLine As Object = DiskpartReport.ReadLine()

            ' The match is case-sensitive and needs the trailing space, and every matching line
            ' overwrites lbPD. For a line such as "Disk 1 is now the selected disk.", Mid from 6
            ' for 2 gives "1 ", which trims to "1". A two-digit disk gives "12".
            If InStr(ReportLine, "Disk ", CompareMethod.Binary) Then

                lbPD.Text = Trim(Mid(ReportLine, 6, 2))

            End If
        Loop

        DiskpartReport.Close()

        Kill("C:\HDService\Bin\SystemPhysical.NUM")

    End Sub
    ''' <summary>
    ''' Records the names (for example "E:\") of the first three CD-ROM drives, in enumeration
    ''' order, into lbCD1 to lbCD3. Any further CD drives are ignored, and labels beyond the number
    ''' found are left as they were.
    ''' </summary>
    Private Sub displayCDs()

        Dim CDnum As Integer = 0

        For Each CD As DriveInfo In My.Computer.FileSystem.Drives

            If CD.DriveType = IO.DriveType.CDRom Then

                CDnum += 1

                Select Case CDnum

                    Case 1
                        lbCD1.Text = CD.Name
                    Case 2
                        lbCD2.Text = CD.Name
                    Case 3
                        lbCD3.Text = CD.Name

                End Select

            End If

        Next

        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Moves the first three CD-ROM drives to X:, Y: and Z: through WMI's Win32_Volume. It then
    ''' re-reads the CD list so the labels show the new letters.
    ''' </summary>
    Private Sub ChangeCDletters()

        displayCDs()

        If lbCD1.Text <> "" Then

            Dim DriveLetter As String = Trim(lbCD1.Text)
            Dim Computer As Object = "."
            ' Connects to the local root\cimv2 namespace with impersonation. "." means this
            ' computer.
            Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
            ' The drive name already ends in a backslash, and another is appended because WQL
            ' treats backslash as an escape. So "E:\" becomes Name = 'E:\\', which matches the
            ' volume E:\.
            Dim colItems As Object = objWMIService.ExecQuery _
                ("Select * from Win32_Volume Where Name = '" & DriveLetter & "\'")

            For Each objItem In colItems

                ' Changing DriveLetter only edits the local object. Put_ writes the change back to
                ' the volume.
                objItem.DriveLetter = "X:"
                objItem.Put_()

            Next

        End If

        If lbCD2.Text <> "" Then

            Dim DriveLetter As String = Trim(lbCD2.Text)
            Dim Computer As Object = "."
            Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
            Dim colItems As Object = objWMIService.ExecQuery _
                ("Select * from Win32_Volume Where Name = '" & DriveLetter & "\'")

            For Each objItem In colItems

                objItem.DriveLetter = "Y:"
                objItem.Put_()

            Next

        End If

        If lbCD3.Text <> "" Then

            Dim DriveLetter As String = Trim(lbCD3.Text)
            Dim Computer As Object = "."
            Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
            Dim colItems As Object = objWMIService.ExecQuery _
                ("Select * from Win32_Volume Where Name = '" & DriveLetter & "\'")

            For Each objItem In colItems

                objItem.DriveLetter = "Z:"
                objItem.Put_()

            Next
        End If

        displayCDs()

    End Sub
    ''' <summary>
    ''' Collects up to nine removable drives in enumeration order and reassigns them downward from
    ''' W:. The first goes to W:, the second to V:, and so on down to O: for the ninth. Each move
    ''' uses the same WQL query and Put_ as ChangeCDletters.
    ''' </summary>
    Private Sub ChangeREMdrvletters()

        Dim RemDrvCount As Integer = 0
        ' Indices run from 0 to 9, and filling starts at 1, so slot 0 stays empty.
        Dim RemArray(9) As String
        Dim Computer As Object

        For Each REMD As DriveInfo In My.Computer.FileSystem.Drives

            If REMD.DriveType = IO.DriveType.Removable Then

                RemDrvCount += 1
                RemArray(RemDrvCount) = REMD.Name

            End If

        Next

        Dim I As Integer
        I = 0

        ' The loop starts at 0, but slot 0 is empty, so the empty check skips it. Slots 1 to
        ' RemDrvCount each map to one case below.
        For I = 0 To RemDrvCount

            If RemArray(I) <> "" Then

                RemArray(I) = Trim(RemArray(I))

                Select Case I

                    Case 1

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "W:"
                            objItem.Put_()
                        Next

                    Case 2

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "V:"
                            objItem.Put_()
                        Next

                    Case 3

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "U:"
                            objItem.Put_()
                        Next

                    Case 4

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "T:"
                            objItem.Put_()
                        Next
                    Case 5

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "S:"
                            objItem.Put_()
                        Next
                    Case 6

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "R:"
                            objItem.Put_()
                        Next
                    Case 7

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "Q:"
                            objItem.Put_()
                        Next
                    Case 8

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "P:"
                            objItem.Put_()
                        Next
                    Case 9

                        Computer = "."

                        Dim objWMIService As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & Computer & "\root\cimv2")
                        Dim colItems As Object = objWMIService.ExecQuery _
                            ("Select * from Win32_Volume Where Name = '" & RemArray(I) & "\'")

                        For Each objItem In colItems
                            objItem.DriveLetter = "O:"
                            objItem.Put_()
                        Next
                End Select
            End If

        Next

    End Sub
    ''' <summary>
    ''' Sets the progress bar to 60 of the phase steps used by the later steps (90, 120, then
    ''' Maximum). It then writes the partition script completely before running it.
    ''' </summary>
    Private Sub PrepAllDrives()

        PBARstatus.Value = 60
        LABstatus.Text = "RoboTech is creating, formatting, labeling, and assigning drive letters to all partitions..."

        Me.Refresh()

        Call CreateDPscript()
        Call ExecuteDPscript()

    End Sub
    ''' <summary>
    ''' Builds PartForLab.TXT from the drive scheme in lbDS. Each letter D–L adds commands that
    ''' select the current target disk, optionally convert it to GPT, create a primary partition,
    ''' quick-format it as NTFS with the configured label and assign that letter. A space moves the
    ''' target to the next disk.
    ''' </summary>
    Private Sub CreateDPscript()

        Dim FirstDiskChangePending As Integer
        Dim DiskNum As Integer
        Dim TargetDisk As Integer

        Dim SchemeLength As Integer
        Dim Scheme As String

        DiskNum = Val(lbPD.Text)

        ' FirstDiskChangePending marks that the first disk change has not happened yet. It stays 0
        ' when the system disk is 0, which sends the first change down the increment branch to
        ' disk 1.
        If DiskNum <> 0 Then
            FirstDiskChangePending = 1
        End If

        TargetDisk = DiskNum

        ' The scheme is read from index 2, so its first character is never turned into a
        ' partition.
        SchemeLength = Len(lbDS.Text)
        Scheme = lbDS.Text

        Dim objWriter As New System.IO.StreamWriter("C:\HDService\Bin\PartForLab.TXT")

        Dim I As Integer
        I = 0

        ' Example with system disk 1 and scheme "CD E F". D goes on disk 1. The first space sets
        ' the target to 0, so E goes on disk 0. The next space gives 1, which equals the system
        ' disk, so it skips to 2 and F goes on disk 2. With system disk 0, "CD E" puts D on 0 and
        ' E on 1.
        For I = 2 To SchemeLength

            ' Letters with no space between them, such as "DE", both go on the same disk. A
            ' character outside D–L matches no case and is skipped without changing disk.
            If Mid(Scheme, I, 1) <> " " Then

                Select Case Mid(Scheme, I, 1)


                    Case "D"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        ' This exact, case-sensitive comparison applies to every letter below.
                        ' GPTDATAVOL must be "ALL" or the upper-case drive letter. The Win7 and
                        ' 2008 default of "None" never matches.
                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "D" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        ' "Default" leaves out size=, so diskpart uses the remaining free space.
                        ' Any other text, in megabytes, is passed straight into the command. The
                        ' noerr option lets diskpart continue past a failing command.
                        If lbDSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbDSIZE.Text & " noerr")

                        End If

                        ' The label is wrapped in doubled quotes so that labels containing spaces
                        ' reach diskpart as one quoted value.
                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbDVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter d noerr")

                    Case "E"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "E" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbESIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbESIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbEVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter e noerr")

                    Case "F"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "F" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbFSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbFSIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbFVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter f noerr")

                    Case "G"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "G" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbGSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbGSIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbGVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter g noerr")

                    Case "H"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "H" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbHSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbHSIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbHVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter h noerr")

                    Case "I"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "I" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbISIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbISIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbIVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter i noerr")

                    Case "J"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "J" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbJSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbJSIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbJVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter j noerr")

                    Case "K"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "K" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbKSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbKSIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbKVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter k noerr")

                    Case "L"

                        objWriter.WriteLine("Select disk " & Trim(Str(TargetDisk)))

                        If lbGPTDV.Text = "ALL" Or _
                            lbGPTDV.Text = "L" Then

                            objWriter.WriteLine("convert gpt noerr")

                        End If

                        If lbLSIZE.Text = "Default" Then
                            objWriter.WriteLine("create part pri noerr")
                        Else
                            objWriter.WriteLine("create part pri size=" & lbLSIZE.Text & " noerr")

                        End If

                        objWriter.WriteLine("FORMAT FS=NTFS LABEL=""" & lbLVOL.Text & """ QUICK")
                        objWriter.WriteLine("assign letter l noerr")

                End Select
                ' Skips the disk-advance code below, so only spaces move the target to the next
                ' disk.
                Continue For

            End If

            ' The first space after the system disk's group jumps back to disk 0. After that, disk
            ' numbers only increase.
            If FirstDiskChangePending = 1 Then

                FirstDiskChangePending = 0
                If DiskNum <> 0 Then
                    TargetDisk = 0
                Else
                    TargetDisk = 1
                End If

            Else

                ' The system disk is skipped because its partitions were already placed by the
                ' letters before the first space.
                TargetDisk = TargetDisk + 1
                If TargetDisk = DiskNum Then TargetDisk = TargetDisk + 1

            End If

        Next

        objWriter.Close()

    End Sub
    ''' <summary>
    ''' Runs the generated partition script hidden through CMD.EXE and waits for it to finish. It
    ''' then deletes the script, so each run starts from a freshly written file.
    ''' </summary>
    Private Sub ExecuteDPscript()

        Dim DiskpartScript As New Process()
        Dim XDiskpartScript As New ProcessStartInfo("CMD.EXE", "/c diskpart.exe /s C:\HDService\Bin\PartForLab.TXT")

        DiskpartScript.StartInfo = XDiskpartScript
        DiskpartScript.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        DiskpartScript.Start()
        DiskpartScript.WaitForExit()

        Kill("C:\HDService\Bin\PartForLab.TXT")

    End Sub
    ''' <summary>
    ''' Writes and runs CreateVM.CMD. It turns off automatic page file management, then gives each
    ''' drive with a VM size a fixed page file whose initial and maximum sizes are equal.
    ''' </summary>
    Private Sub SetVM()

        PBARstatus.Value = 90
        LABstatus.Text = "RoboTech is Setting Virtual Memory, Creating User Directories, and User Shares..."

        Me.Refresh()

        Thread.Sleep(2000)

        Dim CMDfile2Exe As String = "C:\HDService\Bin\CreateVM.CMD"
        Dim VirtMemSize As String

        Dim objWriter As New System.IO.StreamWriter(CMDfile2Exe)
        objWriter.WriteLine("@echo off")
        ' Automatic management must be off before the pagefileset sizes below can be set.
        objWriter.WriteLine("wmic.exe computersystem set AutomaticManagedPagefile=False")


        ' The C: page file is only updated with a where clause, while D: through G: are created
        ' first. An empty VM label means that drive gets no page file change.
        If lbCVM.Text <> "" Then

            VirtMemSize = lbCVM.Text
            ' The where clause doubles the backslash because WQL treats it as an escape. The
            ' create commands below use a single one. Example: C-VMSIZE=4096 gives
            ' InitialSize=4096,MaximumSize=4096, which wmic reads as megabytes.
            objWriter.WriteLine("wmic.exe pagefileset where name=""C:\\pagefile.sys"" set InitialSize=" & VirtMemSize & ",MaximumSize=" & VirtMemSize)

        End If

        If lbDVM.Text <> "" Then

            VirtMemSize = lbDVM.Text
            objWriter.WriteLine("wmic.exe pagefileset create name=""D:\pagefile.sys""")
            objWriter.WriteLine("wmic.exe pagefileset where name=""D:\\pagefile.sys"" set InitialSize=" & VirtMemSize & ",MaximumSize=" & VirtMemSize)

        End If

        If lbEVM.Text <> "" Then

            VirtMemSize = lbEVM.Text
            objWriter.WriteLine("wmic.exe pagefileset create name=""E:\pagefile.sys""")
            objWriter.WriteLine("wmic.exe pagefileset where name=""E:\\pagefile.sys"" set InitialSize=" & VirtMemSize & ",MaximumSize=" & VirtMemSize)

        End If

        If lbFVM.Text <> "" Then

            VirtMemSize = lbFVM.Text
            objWriter.WriteLine("wmic.exe pagefileset create name=""F:\pagefile.sys""")
            objWriter.WriteLine("wmic.exe pagefileset where name=""F:\\pagefile.sys"" set InitialSize=" & VirtMemSize & ",MaximumSize=" & VirtMemSize)

        End If

        If lbGVM.Text <> "" Then

            VirtMemSize = lbGVM.Text
            objWriter.WriteLine("wmic.exe pagefileset create name=""G:\pagefile.sys""")
            objWriter.WriteLine("wmic.exe pagefileset where name=""G:\\pagefile.sys"" set InitialSize=" & VirtMemSize & ",MaximumSize=" & VirtMemSize)

        End If

        objWriter.WriteLine("exit")
        objWriter.Close()

        ' The script is run, waited for and then deleted.
        Call ExeCMDWaitKill(CMDfile2Exe)

    End Sub

    ''' <summary>
    ''' Creates the vault folder and the user directories and share folders, then shares each share
    ''' folder with full access for everyone.
    ''' </summary>
    Private Sub CreateDIRSandSHARES()

        ' Each MkDir failure, for example a folder that already exists, is skipped, and the next
        ' step still runs.
        On Error Resume Next
        If lbVAULT.Text <> "" Then
            ' lbVAULT holds a drive letter only, so "E" becomes E:\Vault.
            MkDir(lbVAULT.Text & ":\Vault")

        End If

        If lbUD1.Text <> "" Then
            MkDir(lbUD1.Text)

        End If

        If lbUD2.Text <> "" Then
            MkDir(lbUD2.Text)

        End If

        If lbUD3.Text <> "" Then
            MkDir(lbUD3.Text)

        End If


        ' The share script is written and run only if at least one share path is set.
        If lbUS1.Text <> "" Or _
            lbUS2.Text <> "" Or _
            lbUS3.Text <> "" Then

            Dim CMDfile2Exe As String = "C:\HDService\Bin\CreateUshares.CMD"
            Dim position As Integer
            Dim netshare As String

            Dim objWriter As New System.IO.StreamWriter(CMDfile2Exe)
            objWriter.WriteLine("@echo off")

            If lbUS1.Text <> "" Then

                MkDir(lbUS1.Text)
                ' The share name is the last path segment. For "E:\Data\Projects", the last "\" is
                ' at 8, so Mid from 9 gives "Projects", and the line written is Net Share
                ' "Projects=E:\Data\Projects". A path with no backslash uses the whole string as
                ' the name.
                position = 1 + InStrRev(lbUS1.Text, "\", -1, CompareMethod.Binary)
                netshare = Trim(Mid(lbUS1.Text, position)) & "="

                objWriter.WriteLine("Net Share """ & netshare & lbUS1.Text & """ /grant:everyone,Full /unlimited")

            End If

            If lbUS2.Text <> "" Then

                MkDir(lbUS2.Text)
                position = 1 + InStrRev(lbUS2.Text, "\", -1, CompareMethod.Binary)
                netshare = Trim(Mid(lbUS2.Text, position)) & "="

                objWriter.WriteLine("Net Share """ & netshare & lbUS2.Text & """ /grant:everyone,Full /unlimited")

            End If

            If lbUS3.Text <> "" Then

                MkDir(lbUS3.Text)
                position = 1 + InStrRev(lbUS3.Text, "\", -1, CompareMethod.Binary)
                netshare = Trim(Mid(lbUS3.Text, position)) & "="

                objWriter.WriteLine("Net Share """ & netshare & lbUS3.Text & """ /grant:everyone,Full /unlimited")

            End If

            ' This also removes a local account named Dummy, whether or not any share was created.
            objWriter.WriteLine("net user Dummy /DELETE")
            objWriter.WriteLine("exit")
            objWriter.Close()

            Call ExeCMDWaitKill(CMDfile2Exe)

        End If

    End Sub

    ''' <summary>
    ''' Runs an optional command file. The .RBT file is renamed to .CMD so it can be launched
    ''' directly, and it is deleted afterwards, so it runs only once.
    ''' </summary>
    Private Sub ExecuteHDstandRBT()

        LABstatus.Text = "RoboTech is executing commands specificed in HDstandCMD..."
        Me.Refresh()
        Thread.Sleep(2000)

        If File.Exists("C:\HDService\Bin\HDstandCMD.RBT") Then

            IO.File.Move("C:\HDService\Bin\HDstandCMD.RBT", "C:\HDService\Bin\ROBOstandCMD.CMD")
            ExeCMDWaitKill("C:\HDService\Bin\ROBOstandCMD.CMD")

        End If
    End Sub
    ''' <summary>
    ''' Imports an optional registry file, using the same rename, run and delete pattern as
    ''' ExecuteHDstandRBT, through reg import.
    ''' </summary>
    Private Sub MergeHDstandREG()

        PBARstatus.Value = 120
        LABstatus.Text = "RoboTech is merging HDstandREG into the registry..."

        Me.Refresh()

        Thread.Sleep(2000)

        If File.Exists("C:\HDService\Bin\HDstandREG.RBT") Then

            IO.File.Move("C:\HDService\Bin\HDstandREG.RBT", "C:\HDService\Bin\ROBOstandREG.REG")

            Dim RegImport As New Process()
            ' reg import is run through CMD.EXE and waited for, so the .REG file is deleted only
            ' after the import has finished reading it.
            Dim XRegImport As New ProcessStartInfo("CMD.EXE", "/c reg import C:\HDService\Bin\ROBOstandREG.REG")

            RegImport.StartInfo = XRegImport
            RegImport.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            RegImport.Start()
            RegImport.WaitForExit()

            Kill("C:\HDService\Bin\ROBOstandREG.REG")

        End If


    End Sub
    ''' <summary>
    ''' Launches the given file hidden, blocks until it exits and then deletes it. Callers must pass
    ''' a file that can be discarded after one run. SetVM, CreateDIRSandSHARES, ExecuteHDstandRBT
    ''' and CreateRoboRegRunDeletionCMD all use it.
    ''' </summary>
    Private Sub ExeCMDWaitKill(ByVal file2exe As String)

        Dim RobotechScript As New Process()
        Dim XRobotechScript As New ProcessStartInfo(file2exe)
        RobotechScript.StartInfo = XRobotechScript

        RobotechScript.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        RobotechScript.Start()
        RobotechScript.WaitForExit()

        Kill(file2exe)

    End Sub
    ''' <summary>
    ''' Registers RoboToo.exe in HKLM RunOnce, which Windows runs once at the next logon. A failure
    ''' to write the key is ignored.
    ''' </summary>
    Private Sub RoboTooStartup()

        On Error Resume Next
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\RunOnce", _
                                      "Ixrolor RoboToo", "C:\HDService\Bin\RoboToo.exe")

    End Sub
    ''' <summary>
    ''' Finds the first HKLM Run value whose line contains "UNATTEND" and passes its name on so it
    ''' can be deleted. The search goes through reg query output captured in RoboRegRun.TMP.
    ''' </summary>
    Private Sub KillRoboRegRun()

        On Error Resume Next
        Dim RegLine As String
        Dim position As Integer
        Dim UnattendValue As String = ""

        Dim RegQuery As New Process()
        ' reg query is run through CMD.EXE so its output can be redirected to a file. WaitForExit
        ' ensures the file is complete before it is read.
        Dim XRegQuery As New ProcessStartInfo("CMD.EXE", "/c reg query HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Run > C:\HDService\Bin\RoboRegRun.TMP")

        RegQuery.StartInfo = XRegQuery
        RegQuery.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        RegQuery.Start()
        RegQuery.WaitForExit()

        Dim RegRead As Object = File.OpenText("C:\HDService\Bin\RoboRegRun.TMP")

        Do While RegRead.Peek <> -1

            ' Lines are upper-cased, so the match is case-insensitive and the name passed on is
            ' upper-case. Registry value names ignore case, so the later delete still matches it.
            RegLine = UCase(RegRead.ReadLine)
            position = InStr(RegLine, "UNATTEND", CompareMethod.Binary)

            If position <> 0 Then
                ' Takes the text from "UNATTEND" up to and including the first space. For "
                ' UNATTENDSETUP    REG_SZ ...", that is "UNATTENDSETUP ". Only the first matching
                ' line is used, and if none matches, an empty name is passed on.
                UnattendValue = Mid(RegLine, position)
                position = InStr(UnattendValue, " ", CompareMethod.Binary)
                If position <> 0 Then
                    UnattendValue = Mid(UnattendValue, 1, position)
                End If
                Exit Do
            End If
        Loop
        RegRead.Close()

        Call RegRunVar(UnattendValue)

    End Sub
    ''' <summary>
    ''' Stores the value name in RoboRegRun.VAR, where the batch file reads it, and then builds and
    ''' runs the deletion script.
    ''' </summary>
    Private Sub RegRunVar(ByVal valueName As String)

        Dim objWriter As New IO.StreamWriter("C:\HDService\Bin\RoboRegRun.VAR")
        objWriter.WriteLine(valueName)
        objWriter.Close()

        Call CreateRoboRegRunDeletionCMD("C:\HDService\Bin\RoboRegRun.cmd")

    End Sub
    ''' <summary>
    ''' Writes a batch file that reads the value name from RoboRegRun.VAR and deletes that Run value
    ''' with /f, so no prompt appears. It runs the batch, then removes the VAR and TMP files.
    ''' </summary>
    Private Sub CreateRoboRegRunDeletionCMD(ByVal file2exe As String)

        Dim objWriter As New System.IO.StreamWriter(file2exe)
        objWriter.WriteLine("@echo off")
        ' set /p reads the first line of the file into ROBO. The trailing space kept from
        ' KillRoboRegRun does not matter here, because the command line splits its arguments on
        ' spaces.
        objWriter.WriteLine("set /p ROBO= < C:\HDService\Bin\RoboRegRun.VAR")
        objWriter.WriteLine("reg delete HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Run /v %ROBO% /f")
        objWriter.WriteLine("exit")
        objWriter.Close()

        Call ExeCMDWaitKill(file2exe)

        ' Both files are removed only after the batch has exited, because the batch reads VAR
        ' while it runs. ExeCMDWaitKill has already deleted the .cmd itself.
        Kill("C:\HDService\Bin\RoboRegRun.VAR")
        Kill("C:\HDService\Bin\RoboRegRun.TMP")


    End Sub
    ''' <summary>
    ''' Writes the final script. It waits about five seconds (six pings, one second apart),
    ''' force-deletes RoboTech.EXE and logs off. The delay gives this process time to exit, because
    ''' Windows does not allow a running executable to be deleted.
    ''' </summary>
    Private Sub CreateRoboDoneCMD()

        Dim objWriter As New System.IO.StreamWriter("C:\HDService\Bin\RoboDone.cmd")
        objWriter.WriteLine("@echo off")
        objWriter.WriteLine("ping 127.0.0.1 -n 6 -w 1000 >nul")
        objWriter.WriteLine("del /F C:\HDSERVICE\BIN\RoboTech.EXE")
        objWriter.WriteLine("shutdown /l")
        objWriter.WriteLine("exit")
        objWriter.Close()

    End Sub
    ''' <summary>
    ''' Fills the progress bar, shows the log-off notice and starts RoboDone.cmd without waiting.
    ''' Load then pauses and ends the process while the script's delay is still running.
    ''' </summary>
    Private Sub EXERoboDoneCMD()

        PBARstatus.Value = PBARstatus.Maximum
        LABstatus.Text = "About to Log off of Windows.  After logging back in, RoboTechToo will finalize the deployment."

        Me.Refresh()

        Thread.Sleep(2000)

        Dim RoboDoneScript As New Process()
        ' The case differs from the name written in CreateRoboDoneCMD, but Windows file names
        ' ignore case, so this is the same file.
        Dim XRoboDoneScript As New ProcessStartInfo("CMD.EXE", "/c C:\HDService\Bin\ROBODone.CMD")

        RoboDoneScript.StartInfo = XRoboDoneScript
        RoboDoneScript.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        RoboDoneScript.Start()

    End Sub

    ''' <summary>
    ''' Clicking the progress bar offers to end the process immediately, at whatever step it has
    ''' reached. The click is handled only when messages are pumped, which happens in the DoEvents
    ''' calls in waitaspell and Load.
    ''' </summary>
    Private Sub PBARstatus_Click(sender As Object, e As EventArgs) Handles PBARstatus.Click

        If MsgBox("ABORT NOW?", MsgBoxStyle.YesNo, "Danger Will Robinson!!!") = vbYes Then

            End

        End If

    End Sub
    ''' <summary>
    ''' Reports whether any logical drive root starts with the given letter. The letter is
    ''' upper-cased first, because roots are returned as upper-case strings such as "C:\".
    ''' </summary>
    Private Shared Function LogicalDriveExists(DriveLetter As Char) As Boolean

        DriveLetter = Char.ToUpper(DriveLetter)
        Return Environment.GetLogicalDrives().Any(Function(drive) drive.StartsWith(DriveLetter))

    End Function

End Class
