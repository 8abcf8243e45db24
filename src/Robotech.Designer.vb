<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Robotech
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Robotech))
        Me.FRAMEimage = New System.Windows.Forms.GroupBox()
        Me.LABimage = New System.Windows.Forms.Label()
        Me.FRAMEdebug = New System.Windows.Forms.GroupBox()
        Me.lbCD3 = New System.Windows.Forms.Label()
        Me.lbCD2 = New System.Windows.Forms.Label()
        Me.lbCD1 = New System.Windows.Forms.Label()
        Me.LABoptical = New System.Windows.Forms.Label()
        Me.lbPD = New System.Windows.Forms.Label()
        Me.LABpd = New System.Windows.Forms.Label()
        Me.lbBM = New System.Windows.Forms.Label()
        Me.LABbm = New System.Windows.Forms.Label()
        Me.lbUD3 = New System.Windows.Forms.Label()
        Me.LABud3 = New System.Windows.Forms.Label()
        Me.lbUD2 = New System.Windows.Forms.Label()
        Me.LABud2 = New System.Windows.Forms.Label()
        Me.lbUD1 = New System.Windows.Forms.Label()
        Me.LABud1 = New System.Windows.Forms.Label()
        Me.lbUS3 = New System.Windows.Forms.Label()
        Me.LABus3 = New System.Windows.Forms.Label()
        Me.lbUS2 = New System.Windows.Forms.Label()
        Me.LABus2 = New System.Windows.Forms.Label()
        Me.lbUS1 = New System.Windows.Forms.Label()
        Me.LABus1 = New System.Windows.Forms.Label()
        Me.lbGPTDV = New System.Windows.Forms.Label()
        Me.LABgptdv = New System.Windows.Forms.Label()
        Me.lbVAULT = New System.Windows.Forms.Label()
        Me.LABvault = New System.Windows.Forms.Label()
        Me.lbGVM = New System.Windows.Forms.Label()
        Me.LABgvm = New System.Windows.Forms.Label()
        Me.lbFVM = New System.Windows.Forms.Label()
        Me.LABfvm = New System.Windows.Forms.Label()
        Me.lbEVM = New System.Windows.Forms.Label()
        Me.LABevm = New System.Windows.Forms.Label()
        Me.lbDVM = New System.Windows.Forms.Label()
        Me.LABdvm = New System.Windows.Forms.Label()
        Me.lbCVM = New System.Windows.Forms.Label()
        Me.LABcvm = New System.Windows.Forms.Label()
        Me.lbLVOL = New System.Windows.Forms.Label()
        Me.LABlvol = New System.Windows.Forms.Label()
        Me.lbKVOL = New System.Windows.Forms.Label()
        Me.LABkvol = New System.Windows.Forms.Label()
        Me.lbJVOL = New System.Windows.Forms.Label()
        Me.LABjvol = New System.Windows.Forms.Label()
        Me.lbIVOL = New System.Windows.Forms.Label()
        Me.LABivol = New System.Windows.Forms.Label()
        Me.lbHVOL = New System.Windows.Forms.Label()
        Me.LABhvol = New System.Windows.Forms.Label()
        Me.lbGVOL = New System.Windows.Forms.Label()
        Me.LABgvol = New System.Windows.Forms.Label()
        Me.lbFVOL = New System.Windows.Forms.Label()
        Me.LABfvol = New System.Windows.Forms.Label()
        Me.lbEVOL = New System.Windows.Forms.Label()
        Me.LABevol = New System.Windows.Forms.Label()
        Me.lbDVOL = New System.Windows.Forms.Label()
        Me.LABdvol = New System.Windows.Forms.Label()
        Me.lbLSIZE = New System.Windows.Forms.Label()
        Me.LABlsize = New System.Windows.Forms.Label()
        Me.lbKSIZE = New System.Windows.Forms.Label()
        Me.LABksize = New System.Windows.Forms.Label()
        Me.lbJSIZE = New System.Windows.Forms.Label()
        Me.LABjsize = New System.Windows.Forms.Label()
        Me.lbISIZE = New System.Windows.Forms.Label()
        Me.LABisize = New System.Windows.Forms.Label()
        Me.lbHSIZE = New System.Windows.Forms.Label()
        Me.LABhsize = New System.Windows.Forms.Label()
        Me.lbGSIZE = New System.Windows.Forms.Label()
        Me.LABgsize = New System.Windows.Forms.Label()
        Me.lbFSIZE = New System.Windows.Forms.Label()
        Me.LABfsize = New System.Windows.Forms.Label()
        Me.lbESIZE = New System.Windows.Forms.Label()
        Me.LABesize = New System.Windows.Forms.Label()
        Me.lbDSIZE = New System.Windows.Forms.Label()
        Me.LABdsize = New System.Windows.Forms.Label()
        Me.lbDS = New System.Windows.Forms.Label()
        Me.LABds = New System.Windows.Forms.Label()
        Me.lbOS = New System.Windows.Forms.Label()
        Me.LABos = New System.Windows.Forms.Label()
        Me.FRAMEstatus = New System.Windows.Forms.GroupBox()
        Me.LABstatus = New System.Windows.Forms.Label()
        Me.PBARstatus = New System.Windows.Forms.ProgressBar()
        Me.FRAMEimage.SuspendLayout()
        Me.FRAMEdebug.SuspendLayout()
        Me.FRAMEstatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'FRAMEimage
        '
        Me.FRAMEimage.AutoSize = True
        Me.FRAMEimage.Controls.Add(Me.LABimage)
        Me.FRAMEimage.Dock = System.Windows.Forms.DockStyle.Top
        Me.FRAMEimage.Location = New System.Drawing.Point(0, 0)
        Me.FRAMEimage.Name = "FRAMEimage"
        Me.FRAMEimage.Size = New System.Drawing.Size(858, 45)
        Me.FRAMEimage.TabIndex = 0
        Me.FRAMEimage.TabStop = False
        Me.FRAMEimage.Text = "Platform Image being Deployed:"
        '
        'LABimage
        '
        Me.LABimage.AutoSize = True
        Me.LABimage.ForeColor = System.Drawing.Color.Navy
        Me.LABimage.Location = New System.Drawing.Point(12, 16)
        Me.LABimage.Name = "LABimage"
        Me.LABimage.Size = New System.Drawing.Size(0, 13)
        Me.LABimage.TabIndex = 0
        '
        'FRAMEdebug
        '
        Me.FRAMEdebug.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FRAMEdebug.BackColor = System.Drawing.SystemColors.ControlLight
        Me.FRAMEdebug.Controls.Add(Me.lbCD3)
        Me.FRAMEdebug.Controls.Add(Me.lbCD2)
        Me.FRAMEdebug.Controls.Add(Me.lbCD1)
        Me.FRAMEdebug.Controls.Add(Me.LABoptical)
        Me.FRAMEdebug.Controls.Add(Me.lbPD)
        Me.FRAMEdebug.Controls.Add(Me.LABpd)
        Me.FRAMEdebug.Controls.Add(Me.lbBM)
        Me.FRAMEdebug.Controls.Add(Me.LABbm)
        Me.FRAMEdebug.Controls.Add(Me.lbUD3)
        Me.FRAMEdebug.Controls.Add(Me.LABud3)
        Me.FRAMEdebug.Controls.Add(Me.lbUD2)
        Me.FRAMEdebug.Controls.Add(Me.LABud2)
        Me.FRAMEdebug.Controls.Add(Me.lbUD1)
        Me.FRAMEdebug.Controls.Add(Me.LABud1)
        Me.FRAMEdebug.Controls.Add(Me.lbUS3)
        Me.FRAMEdebug.Controls.Add(Me.LABus3)
        Me.FRAMEdebug.Controls.Add(Me.lbUS2)
        Me.FRAMEdebug.Controls.Add(Me.LABus2)
        Me.FRAMEdebug.Controls.Add(Me.lbUS1)
        Me.FRAMEdebug.Controls.Add(Me.LABus1)
        Me.FRAMEdebug.Controls.Add(Me.lbGPTDV)
        Me.FRAMEdebug.Controls.Add(Me.LABgptdv)
        Me.FRAMEdebug.Controls.Add(Me.lbVAULT)
        Me.FRAMEdebug.Controls.Add(Me.LABvault)
        Me.FRAMEdebug.Controls.Add(Me.lbGVM)
        Me.FRAMEdebug.Controls.Add(Me.LABgvm)
        Me.FRAMEdebug.Controls.Add(Me.lbFVM)
        Me.FRAMEdebug.Controls.Add(Me.LABfvm)
        Me.FRAMEdebug.Controls.Add(Me.lbEVM)
        Me.FRAMEdebug.Controls.Add(Me.LABevm)
        Me.FRAMEdebug.Controls.Add(Me.lbDVM)
        Me.FRAMEdebug.Controls.Add(Me.LABdvm)
        Me.FRAMEdebug.Controls.Add(Me.lbCVM)
        Me.FRAMEdebug.Controls.Add(Me.LABcvm)
        Me.FRAMEdebug.Controls.Add(Me.lbLVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABlvol)
        Me.FRAMEdebug.Controls.Add(Me.lbKVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABkvol)
        Me.FRAMEdebug.Controls.Add(Me.lbJVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABjvol)
        Me.FRAMEdebug.Controls.Add(Me.lbIVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABivol)
        Me.FRAMEdebug.Controls.Add(Me.lbHVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABhvol)
        Me.FRAMEdebug.Controls.Add(Me.lbGVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABgvol)
        Me.FRAMEdebug.Controls.Add(Me.lbFVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABfvol)
        Me.FRAMEdebug.Controls.Add(Me.lbEVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABevol)
        Me.FRAMEdebug.Controls.Add(Me.lbDVOL)
        Me.FRAMEdebug.Controls.Add(Me.LABdvol)
        Me.FRAMEdebug.Controls.Add(Me.lbLSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABlsize)
        Me.FRAMEdebug.Controls.Add(Me.lbKSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABksize)
        Me.FRAMEdebug.Controls.Add(Me.lbJSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABjsize)
        Me.FRAMEdebug.Controls.Add(Me.lbISIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABisize)
        Me.FRAMEdebug.Controls.Add(Me.lbHSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABhsize)
        Me.FRAMEdebug.Controls.Add(Me.lbGSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABgsize)
        Me.FRAMEdebug.Controls.Add(Me.lbFSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABfsize)
        Me.FRAMEdebug.Controls.Add(Me.lbESIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABesize)
        Me.FRAMEdebug.Controls.Add(Me.lbDSIZE)
        Me.FRAMEdebug.Controls.Add(Me.LABdsize)
        Me.FRAMEdebug.Controls.Add(Me.lbDS)
        Me.FRAMEdebug.Controls.Add(Me.LABds)
        Me.FRAMEdebug.Controls.Add(Me.lbOS)
        Me.FRAMEdebug.Controls.Add(Me.LABos)
        Me.FRAMEdebug.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.FRAMEdebug.Location = New System.Drawing.Point(662, 51)
        Me.FRAMEdebug.Name = "FRAMEdebug"
        Me.FRAMEdebug.Size = New System.Drawing.Size(196, 799)
        Me.FRAMEdebug.TabIndex = 3
        Me.FRAMEdebug.TabStop = False
        Me.FRAMEdebug.Text = "Deployment Metadata:"
        '
        'lbCD3
        '
        Me.lbCD3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbCD3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbCD3.Location = New System.Drawing.Point(170, 46)
        Me.lbCD3.Name = "lbCD3"
        Me.lbCD3.Size = New System.Drawing.Size(19, 15)
        Me.lbCD3.TabIndex = 73
        '
        'lbCD2
        '
        Me.lbCD2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbCD2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbCD2.Location = New System.Drawing.Point(135, 46)
        Me.lbCD2.Name = "lbCD2"
        Me.lbCD2.Size = New System.Drawing.Size(19, 15)
        Me.lbCD2.TabIndex = 72
        '
        'lbCD1
        '
        Me.lbCD1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbCD1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbCD1.Location = New System.Drawing.Point(98, 46)
        Me.lbCD1.Name = "lbCD1"
        Me.lbCD1.Size = New System.Drawing.Size(19, 15)
        Me.lbCD1.TabIndex = 71
        '
        'LABoptical
        '
        Me.LABoptical.Location = New System.Drawing.Point(16, 46)
        Me.LABoptical.Name = "LABoptical"
        Me.LABoptical.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABoptical.Size = New System.Drawing.Size(76, 15)
        Me.LABoptical.TabIndex = 70
        Me.LABoptical.Text = "Optical Drv(s)"
        '
        'lbPD
        '
        Me.lbPD.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbPD.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbPD.Location = New System.Drawing.Point(163, 16)
        Me.lbPD.Name = "lbPD"
        Me.lbPD.Size = New System.Drawing.Size(26, 15)
        Me.lbPD.TabIndex = 69
        Me.lbPD.Text = "?"
        '
        'LABpd
        '
        Me.LABpd.Location = New System.Drawing.Point(16, 16)
        Me.LABpd.Name = "LABpd"
        Me.LABpd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABpd.Size = New System.Drawing.Size(141, 15)
        Me.LABpd.TabIndex = 68
        Me.LABpd.Text = "OS Physical Disk Number"
        '
        'lbBM
        '
        Me.lbBM.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbBM.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbBM.Location = New System.Drawing.Point(99, 455)
        Me.lbBM.Name = "lbBM"
        Me.lbBM.Size = New System.Drawing.Size(91, 15)
        Me.lbBM.TabIndex = 67
        Me.lbBM.Text = "UEFI"
        '
        'LABbm
        '
        Me.LABbm.Location = New System.Drawing.Point(17, 455)
        Me.LABbm.Name = "LABbm"
        Me.LABbm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABbm.Size = New System.Drawing.Size(76, 15)
        Me.LABbm.TabIndex = 66
        Me.LABbm.Text = "BootMode"
        '
        'lbUD3
        '
        Me.lbUD3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbUD3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbUD3.Location = New System.Drawing.Point(57, 549)
        Me.lbUD3.Name = "lbUD3"
        Me.lbUD3.Size = New System.Drawing.Size(133, 15)
        Me.lbUD3.TabIndex = 65
        '
        'LABud3
        '
        Me.LABud3.Location = New System.Drawing.Point(10, 549)
        Me.LABud3.Name = "LABud3"
        Me.LABud3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABud3.Size = New System.Drawing.Size(49, 15)
        Me.LABud3.TabIndex = 64
        Me.LABud3.Text = "uDir3"
        '
        'lbUD2
        '
        Me.lbUD2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbUD2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbUD2.Location = New System.Drawing.Point(57, 534)
        Me.lbUD2.Name = "lbUD2"
        Me.lbUD2.Size = New System.Drawing.Size(133, 15)
        Me.lbUD2.TabIndex = 63
        '
        'LABud2
        '
        Me.LABud2.Location = New System.Drawing.Point(10, 534)
        Me.LABud2.Name = "LABud2"
        Me.LABud2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABud2.Size = New System.Drawing.Size(49, 15)
        Me.LABud2.TabIndex = 62
        Me.LABud2.Text = "uDir2"
        '
        'lbUD1
        '
        Me.lbUD1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbUD1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbUD1.Location = New System.Drawing.Point(57, 519)
        Me.lbUD1.Name = "lbUD1"
        Me.lbUD1.Size = New System.Drawing.Size(133, 15)
        Me.lbUD1.TabIndex = 61
        '
        'LABud1
        '
        Me.LABud1.Location = New System.Drawing.Point(10, 519)
        Me.LABud1.Name = "LABud1"
        Me.LABud1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABud1.Size = New System.Drawing.Size(49, 15)
        Me.LABud1.TabIndex = 60
        Me.LABud1.Text = "uDir1"
        '
        'lbUS3
        '
        Me.lbUS3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbUS3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbUS3.Location = New System.Drawing.Point(57, 603)
        Me.lbUS3.Name = "lbUS3"
        Me.lbUS3.Size = New System.Drawing.Size(133, 15)
        Me.lbUS3.TabIndex = 59
        '
        'LABus3
        '
        Me.LABus3.Location = New System.Drawing.Point(10, 603)
        Me.LABus3.Name = "LABus3"
        Me.LABus3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABus3.Size = New System.Drawing.Size(49, 15)
        Me.LABus3.TabIndex = 58
        Me.LABus3.Text = "uShare3"
        '
        'lbUS2
        '
        Me.lbUS2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbUS2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbUS2.Location = New System.Drawing.Point(57, 588)
        Me.lbUS2.Name = "lbUS2"
        Me.lbUS2.Size = New System.Drawing.Size(133, 15)
        Me.lbUS2.TabIndex = 57
        '
        'LABus2
        '
        Me.LABus2.Location = New System.Drawing.Point(10, 588)
        Me.LABus2.Name = "LABus2"
        Me.LABus2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABus2.Size = New System.Drawing.Size(49, 15)
        Me.LABus2.TabIndex = 56
        Me.LABus2.Text = "uShare2"
        '
        'lbUS1
        '
        Me.lbUS1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbUS1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbUS1.Location = New System.Drawing.Point(57, 573)
        Me.lbUS1.Name = "lbUS1"
        Me.lbUS1.Size = New System.Drawing.Size(133, 15)
        Me.lbUS1.TabIndex = 55
        '
        'LABus1
        '
        Me.LABus1.Location = New System.Drawing.Point(10, 573)
        Me.LABus1.Name = "LABus1"
        Me.LABus1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABus1.Size = New System.Drawing.Size(49, 15)
        Me.LABus1.TabIndex = 54
        Me.LABus1.Text = "uShare1"
        '
        'lbGPTDV
        '
        Me.lbGPTDV.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbGPTDV.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbGPTDV.Location = New System.Drawing.Point(99, 470)
        Me.lbGPTDV.Name = "lbGPTDV"
        Me.lbGPTDV.Size = New System.Drawing.Size(91, 15)
        Me.lbGPTDV.TabIndex = 53
        Me.lbGPTDV.Text = "ALL"
        '
        'LABgptdv
        '
        Me.LABgptdv.Location = New System.Drawing.Point(17, 470)
        Me.LABgptdv.Name = "LABgptdv"
        Me.LABgptdv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABgptdv.Size = New System.Drawing.Size(76, 15)
        Me.LABgptdv.TabIndex = 52
        Me.LABgptdv.Text = "GPT DataVol"
        '
        'lbVAULT
        '
        Me.lbVAULT.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbVAULT.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbVAULT.Location = New System.Drawing.Point(99, 495)
        Me.lbVAULT.Name = "lbVAULT"
        Me.lbVAULT.Size = New System.Drawing.Size(91, 15)
        Me.lbVAULT.TabIndex = 51
        '
        'LABvault
        '
        Me.LABvault.Location = New System.Drawing.Point(17, 495)
        Me.LABvault.Name = "LABvault"
        Me.LABvault.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABvault.Size = New System.Drawing.Size(76, 15)
        Me.LABvault.TabIndex = 50
        Me.LABvault.Text = "Vault (USonly)"
        '
        'lbGVM
        '
        Me.lbGVM.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbGVM.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbGVM.Location = New System.Drawing.Point(99, 430)
        Me.lbGVM.Name = "lbGVM"
        Me.lbGVM.Size = New System.Drawing.Size(91, 15)
        Me.lbGVM.TabIndex = 49
        '
        'LABgvm
        '
        Me.LABgvm.Location = New System.Drawing.Point(17, 430)
        Me.LABgvm.Name = "LABgvm"
        Me.LABgvm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABgvm.Size = New System.Drawing.Size(76, 15)
        Me.LABgvm.TabIndex = 48
        Me.LABgvm.Text = "G VM Size"
        '
        'lbFVM
        '
        Me.lbFVM.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbFVM.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbFVM.Location = New System.Drawing.Point(99, 415)
        Me.lbFVM.Name = "lbFVM"
        Me.lbFVM.Size = New System.Drawing.Size(91, 15)
        Me.lbFVM.TabIndex = 47
        '
        'LABfvm
        '
        Me.LABfvm.Location = New System.Drawing.Point(17, 415)
        Me.LABfvm.Name = "LABfvm"
        Me.LABfvm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABfvm.Size = New System.Drawing.Size(76, 15)
        Me.LABfvm.TabIndex = 46
        Me.LABfvm.Text = "F VM Size"
        '
        'lbEVM
        '
        Me.lbEVM.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbEVM.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbEVM.Location = New System.Drawing.Point(99, 400)
        Me.lbEVM.Name = "lbEVM"
        Me.lbEVM.Size = New System.Drawing.Size(91, 15)
        Me.lbEVM.TabIndex = 45
        '
        'LABevm
        '
        Me.LABevm.Location = New System.Drawing.Point(17, 400)
        Me.LABevm.Name = "LABevm"
        Me.LABevm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABevm.Size = New System.Drawing.Size(76, 15)
        Me.LABevm.TabIndex = 44
        Me.LABevm.Text = "E VM Size"
        '
        'lbDVM
        '
        Me.lbDVM.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbDVM.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbDVM.Location = New System.Drawing.Point(99, 385)
        Me.lbDVM.Name = "lbDVM"
        Me.lbDVM.Size = New System.Drawing.Size(91, 15)
        Me.lbDVM.TabIndex = 43
        Me.lbDVM.Text = "8000"
        '
        'LABdvm
        '
        Me.LABdvm.Location = New System.Drawing.Point(17, 385)
        Me.LABdvm.Name = "LABdvm"
        Me.LABdvm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABdvm.Size = New System.Drawing.Size(76, 15)
        Me.LABdvm.TabIndex = 42
        Me.LABdvm.Text = "D VM Size"
        '
        'lbCVM
        '
        Me.lbCVM.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbCVM.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbCVM.Location = New System.Drawing.Point(99, 370)
        Me.lbCVM.Name = "lbCVM"
        Me.lbCVM.Size = New System.Drawing.Size(91, 15)
        Me.lbCVM.TabIndex = 41
        Me.lbCVM.Text = "200"
        '
        'LABcvm
        '
        Me.LABcvm.Location = New System.Drawing.Point(17, 370)
        Me.LABcvm.Name = "LABcvm"
        Me.LABcvm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABcvm.Size = New System.Drawing.Size(76, 15)
        Me.LABcvm.TabIndex = 40
        Me.LABcvm.Text = "C VM Size"
        '
        'lbLVOL
        '
        Me.lbLVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbLVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbLVOL.Location = New System.Drawing.Point(99, 349)
        Me.lbLVOL.Name = "lbLVOL"
        Me.lbLVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbLVOL.TabIndex = 39
        '
        'LABlvol
        '
        Me.LABlvol.Location = New System.Drawing.Point(17, 349)
        Me.LABlvol.Name = "LABlvol"
        Me.LABlvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABlvol.Size = New System.Drawing.Size(76, 15)
        Me.LABlvol.TabIndex = 38
        Me.LABlvol.Text = "L-Vol Label"
        '
        'lbKVOL
        '
        Me.lbKVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbKVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbKVOL.Location = New System.Drawing.Point(99, 334)
        Me.lbKVOL.Name = "lbKVOL"
        Me.lbKVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbKVOL.TabIndex = 37
        '
        'LABkvol
        '
        Me.LABkvol.Location = New System.Drawing.Point(17, 334)
        Me.LABkvol.Name = "LABkvol"
        Me.LABkvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABkvol.Size = New System.Drawing.Size(76, 15)
        Me.LABkvol.TabIndex = 36
        Me.LABkvol.Text = "K-Vol Label"
        '
        'lbJVOL
        '
        Me.lbJVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbJVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbJVOL.Location = New System.Drawing.Point(99, 319)
        Me.lbJVOL.Name = "lbJVOL"
        Me.lbJVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbJVOL.TabIndex = 35
        '
        'LABjvol
        '
        Me.LABjvol.Location = New System.Drawing.Point(17, 319)
        Me.LABjvol.Name = "LABjvol"
        Me.LABjvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABjvol.Size = New System.Drawing.Size(76, 15)
        Me.LABjvol.TabIndex = 34
        Me.LABjvol.Text = "J-Vol Label"
        '
        'lbIVOL
        '
        Me.lbIVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbIVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbIVOL.Location = New System.Drawing.Point(99, 304)
        Me.lbIVOL.Name = "lbIVOL"
        Me.lbIVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbIVOL.TabIndex = 33
        '
        'LABivol
        '
        Me.LABivol.Location = New System.Drawing.Point(17, 304)
        Me.LABivol.Name = "LABivol"
        Me.LABivol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABivol.Size = New System.Drawing.Size(76, 15)
        Me.LABivol.TabIndex = 32
        Me.LABivol.Text = "I-Vol Label"
        '
        'lbHVOL
        '
        Me.lbHVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbHVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbHVOL.Location = New System.Drawing.Point(99, 289)
        Me.lbHVOL.Name = "lbHVOL"
        Me.lbHVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbHVOL.TabIndex = 31
        '
        'LABhvol
        '
        Me.LABhvol.Location = New System.Drawing.Point(17, 289)
        Me.LABhvol.Name = "LABhvol"
        Me.LABhvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABhvol.Size = New System.Drawing.Size(76, 15)
        Me.LABhvol.TabIndex = 30
        Me.LABhvol.Text = "H-Vol Label"
        '
        'lbGVOL
        '
        Me.lbGVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbGVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbGVOL.Location = New System.Drawing.Point(99, 274)
        Me.lbGVOL.Name = "lbGVOL"
        Me.lbGVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbGVOL.TabIndex = 29
        '
        'LABgvol
        '
        Me.LABgvol.Location = New System.Drawing.Point(17, 274)
        Me.LABgvol.Name = "LABgvol"
        Me.LABgvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABgvol.Size = New System.Drawing.Size(76, 15)
        Me.LABgvol.TabIndex = 28
        Me.LABgvol.Text = "G-Vol Label"
        '
        'lbFVOL
        '
        Me.lbFVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbFVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbFVOL.Location = New System.Drawing.Point(99, 259)
        Me.lbFVOL.Name = "lbFVOL"
        Me.lbFVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbFVOL.TabIndex = 27
        '
        'LABfvol
        '
        Me.LABfvol.Location = New System.Drawing.Point(17, 259)
        Me.LABfvol.Name = "LABfvol"
        Me.LABfvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABfvol.Size = New System.Drawing.Size(76, 15)
        Me.LABfvol.TabIndex = 26
        Me.LABfvol.Text = "F-Vol Label"
        '
        'lbEVOL
        '
        Me.lbEVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbEVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbEVOL.Location = New System.Drawing.Point(99, 244)
        Me.lbEVOL.Name = "lbEVOL"
        Me.lbEVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbEVOL.TabIndex = 25
        Me.lbEVOL.Text = "Data_E"
        '
        'LABevol
        '
        Me.LABevol.Location = New System.Drawing.Point(17, 244)
        Me.LABevol.Name = "LABevol"
        Me.LABevol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABevol.Size = New System.Drawing.Size(76, 15)
        Me.LABevol.TabIndex = 24
        Me.LABevol.Text = "E-Vol Label"
        '
        'lbDVOL
        '
        Me.lbDVOL.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbDVOL.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbDVOL.Location = New System.Drawing.Point(99, 229)
        Me.lbDVOL.Name = "lbDVOL"
        Me.lbDVOL.Size = New System.Drawing.Size(91, 15)
        Me.lbDVOL.TabIndex = 23
        Me.lbDVOL.Text = "Temp_D"
        '
        'LABdvol
        '
        Me.LABdvol.Location = New System.Drawing.Point(17, 229)
        Me.LABdvol.Name = "LABdvol"
        Me.LABdvol.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABdvol.Size = New System.Drawing.Size(76, 15)
        Me.LABdvol.TabIndex = 22
        Me.LABdvol.Text = "D-Vol Label"
        '
        'lbLSIZE
        '
        Me.lbLSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbLSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbLSIZE.Location = New System.Drawing.Point(99, 205)
        Me.lbLSIZE.Name = "lbLSIZE"
        Me.lbLSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbLSIZE.TabIndex = 21
        Me.lbLSIZE.Text = "Default"
        '
        'LABlsize
        '
        Me.LABlsize.Location = New System.Drawing.Point(17, 205)
        Me.LABlsize.Name = "LABlsize"
        Me.LABlsize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABlsize.Size = New System.Drawing.Size(76, 15)
        Me.LABlsize.TabIndex = 20
        Me.LABlsize.Text = "L-PartitionSize"
        '
        'lbKSIZE
        '
        Me.lbKSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbKSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbKSIZE.Location = New System.Drawing.Point(99, 190)
        Me.lbKSIZE.Name = "lbKSIZE"
        Me.lbKSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbKSIZE.TabIndex = 19
        Me.lbKSIZE.Text = "Default"
        '
        'LABksize
        '
        Me.LABksize.Location = New System.Drawing.Point(17, 190)
        Me.LABksize.Name = "LABksize"
        Me.LABksize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABksize.Size = New System.Drawing.Size(76, 15)
        Me.LABksize.TabIndex = 18
        Me.LABksize.Text = "K-PartitionSize"
        '
        'lbJSIZE
        '
        Me.lbJSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbJSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbJSIZE.Location = New System.Drawing.Point(99, 175)
        Me.lbJSIZE.Name = "lbJSIZE"
        Me.lbJSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbJSIZE.TabIndex = 17
        Me.lbJSIZE.Text = "Default"
        '
        'LABjsize
        '
        Me.LABjsize.Location = New System.Drawing.Point(17, 175)
        Me.LABjsize.Name = "LABjsize"
        Me.LABjsize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABjsize.Size = New System.Drawing.Size(76, 15)
        Me.LABjsize.TabIndex = 16
        Me.LABjsize.Text = "J-PartitionSize"
        '
        'lbISIZE
        '
        Me.lbISIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbISIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbISIZE.Location = New System.Drawing.Point(99, 160)
        Me.lbISIZE.Name = "lbISIZE"
        Me.lbISIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbISIZE.TabIndex = 15
        Me.lbISIZE.Text = "Default"
        '
        'LABisize
        '
        Me.LABisize.Location = New System.Drawing.Point(17, 160)
        Me.LABisize.Name = "LABisize"
        Me.LABisize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABisize.Size = New System.Drawing.Size(76, 15)
        Me.LABisize.TabIndex = 14
        Me.LABisize.Text = "I-PartitionSize"
        '
        'lbHSIZE
        '
        Me.lbHSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbHSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbHSIZE.Location = New System.Drawing.Point(99, 145)
        Me.lbHSIZE.Name = "lbHSIZE"
        Me.lbHSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbHSIZE.TabIndex = 13
        Me.lbHSIZE.Text = "Default"
        '
        'LABhsize
        '
        Me.LABhsize.Location = New System.Drawing.Point(17, 145)
        Me.LABhsize.Name = "LABhsize"
        Me.LABhsize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABhsize.Size = New System.Drawing.Size(76, 15)
        Me.LABhsize.TabIndex = 12
        Me.LABhsize.Text = "H-PartitionSize"
        '
        'lbGSIZE
        '
        Me.lbGSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbGSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbGSIZE.Location = New System.Drawing.Point(99, 130)
        Me.lbGSIZE.Name = "lbGSIZE"
        Me.lbGSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbGSIZE.TabIndex = 11
        Me.lbGSIZE.Text = "Default"
        '
        'LABgsize
        '
        Me.LABgsize.Location = New System.Drawing.Point(17, 130)
        Me.LABgsize.Name = "LABgsize"
        Me.LABgsize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABgsize.Size = New System.Drawing.Size(76, 15)
        Me.LABgsize.TabIndex = 10
        Me.LABgsize.Text = "G-PartitionSize"
        '
        'lbFSIZE
        '
        Me.lbFSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbFSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbFSIZE.Location = New System.Drawing.Point(99, 115)
        Me.lbFSIZE.Name = "lbFSIZE"
        Me.lbFSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbFSIZE.TabIndex = 9
        Me.lbFSIZE.Text = "Default"
        '
        'LABfsize
        '
        Me.LABfsize.Location = New System.Drawing.Point(17, 115)
        Me.LABfsize.Name = "LABfsize"
        Me.LABfsize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABfsize.Size = New System.Drawing.Size(76, 15)
        Me.LABfsize.TabIndex = 8
        Me.LABfsize.Text = "F-PartitionSize"
        '
        'lbESIZE
        '
        Me.lbESIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbESIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbESIZE.Location = New System.Drawing.Point(99, 100)
        Me.lbESIZE.Name = "lbESIZE"
        Me.lbESIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbESIZE.TabIndex = 7
        Me.lbESIZE.Text = "Default"
        '
        'LABesize
        '
        Me.LABesize.Location = New System.Drawing.Point(17, 100)
        Me.LABesize.Name = "LABesize"
        Me.LABesize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABesize.Size = New System.Drawing.Size(76, 15)
        Me.LABesize.TabIndex = 6
        Me.LABesize.Text = "E-PartitionSize"
        '
        'lbDSIZE
        '
        Me.lbDSIZE.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbDSIZE.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbDSIZE.Location = New System.Drawing.Point(99, 85)
        Me.lbDSIZE.Name = "lbDSIZE"
        Me.lbDSIZE.Size = New System.Drawing.Size(91, 15)
        Me.lbDSIZE.TabIndex = 5
        Me.lbDSIZE.Text = "Default"
        '
        'LABdsize
        '
        Me.LABdsize.Location = New System.Drawing.Point(17, 85)
        Me.LABdsize.Name = "LABdsize"
        Me.LABdsize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABdsize.Size = New System.Drawing.Size(76, 15)
        Me.LABdsize.TabIndex = 4
        Me.LABdsize.Text = "D-PartitionSize"
        '
        'lbDS
        '
        Me.lbDS.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbDS.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbDS.Location = New System.Drawing.Point(99, 70)
        Me.lbDS.Name = "lbDS"
        Me.lbDS.Size = New System.Drawing.Size(91, 15)
        Me.lbDS.TabIndex = 3
        Me.lbDS.Text = "C D E F G H I J K L"
        '
        'LABds
        '
        Me.LABds.Location = New System.Drawing.Point(17, 70)
        Me.LABds.Name = "LABds"
        Me.LABds.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABds.Size = New System.Drawing.Size(76, 15)
        Me.LABds.TabIndex = 2
        Me.LABds.Text = "DiskScheme"
        '
        'lbOS
        '
        Me.lbOS.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lbOS.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbOS.Location = New System.Drawing.Point(98, 31)
        Me.lbOS.Name = "lbOS"
        Me.lbOS.Size = New System.Drawing.Size(91, 15)
        Me.lbOS.TabIndex = 1
        Me.lbOS.Text = "Unknown"
        '
        'LABos
        '
        Me.LABos.Location = New System.Drawing.Point(16, 31)
        Me.LABos.Name = "LABos"
        Me.LABos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LABos.Size = New System.Drawing.Size(76, 15)
        Me.LABos.TabIndex = 0
        Me.LABos.Text = "OS"
        '
        'FRAMEstatus
        '
        Me.FRAMEstatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FRAMEstatus.AutoSize = True
        Me.FRAMEstatus.Controls.Add(Me.LABstatus)
        Me.FRAMEstatus.Location = New System.Drawing.Point(0, 59)
        Me.FRAMEstatus.Name = "FRAMEstatus"
        Me.FRAMEstatus.Size = New System.Drawing.Size(656, 418)
        Me.FRAMEstatus.TabIndex = 4
        Me.FRAMEstatus.TabStop = False
        Me.FRAMEstatus.Text = "Status:"
        '
        'LABstatus
        '
        Me.LABstatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LABstatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LABstatus.ForeColor = System.Drawing.Color.Navy
        Me.LABstatus.Location = New System.Drawing.Point(3, 16)
        Me.LABstatus.Name = "LABstatus"
        Me.LABstatus.Size = New System.Drawing.Size(650, 399)
        Me.LABstatus.TabIndex = 1
        Me.LABstatus.Text = "Ixrolor RoboTechnician initializing..."
        Me.LABstatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PBARstatus
        '
        Me.PBARstatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBARstatus.Location = New System.Drawing.Point(36, 500)
        Me.PBARstatus.Maximum = 150
        Me.PBARstatus.Name = "PBARstatus"
        Me.PBARstatus.Size = New System.Drawing.Size(589, 22)
        Me.PBARstatus.Step = 1
        Me.PBARstatus.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBARstatus.TabIndex = 5
        '
        'Robotech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 851)
        Me.ControlBox = False
        Me.Controls.Add(Me.PBARstatus)
        Me.Controls.Add(Me.FRAMEstatus)
        Me.Controls.Add(Me.FRAMEdebug)
        Me.Controls.Add(Me.FRAMEimage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Robotech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ixrolor RoboTechnician - V20.03.03"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FRAMEimage.ResumeLayout(False)
        Me.FRAMEimage.PerformLayout()
        Me.FRAMEdebug.ResumeLayout(False)
        Me.FRAMEstatus.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FRAMEimage As System.Windows.Forms.GroupBox
    Friend WithEvents LABimage As System.Windows.Forms.Label
    Friend WithEvents FRAMEdebug As System.Windows.Forms.GroupBox
    Friend WithEvents lbLVOL As System.Windows.Forms.Label
    Friend WithEvents LABlvol As System.Windows.Forms.Label
    Friend WithEvents lbKVOL As System.Windows.Forms.Label
    Friend WithEvents LABkvol As System.Windows.Forms.Label
    Friend WithEvents lbJVOL As System.Windows.Forms.Label
    Friend WithEvents LABjvol As System.Windows.Forms.Label
    Friend WithEvents lbIVOL As System.Windows.Forms.Label
    Friend WithEvents LABivol As System.Windows.Forms.Label
    Friend WithEvents lbHVOL As System.Windows.Forms.Label
    Friend WithEvents LABhvol As System.Windows.Forms.Label
    Friend WithEvents lbGVOL As System.Windows.Forms.Label
    Friend WithEvents LABgvol As System.Windows.Forms.Label
    Friend WithEvents lbFVOL As System.Windows.Forms.Label
    Friend WithEvents LABfvol As System.Windows.Forms.Label
    Friend WithEvents lbEVOL As System.Windows.Forms.Label
    Friend WithEvents LABevol As System.Windows.Forms.Label
    Friend WithEvents lbDVOL As System.Windows.Forms.Label
    Friend WithEvents LABdvol As System.Windows.Forms.Label
    Friend WithEvents lbLSIZE As System.Windows.Forms.Label
    Friend WithEvents LABlsize As System.Windows.Forms.Label
    Friend WithEvents lbKSIZE As System.Windows.Forms.Label
    Friend WithEvents LABksize As System.Windows.Forms.Label
    Friend WithEvents lbJSIZE As System.Windows.Forms.Label
    Friend WithEvents LABjsize As System.Windows.Forms.Label
    Friend WithEvents lbISIZE As System.Windows.Forms.Label
    Friend WithEvents LABisize As System.Windows.Forms.Label
    Friend WithEvents lbHSIZE As System.Windows.Forms.Label
    Friend WithEvents LABhsize As System.Windows.Forms.Label
    Friend WithEvents lbGSIZE As System.Windows.Forms.Label
    Friend WithEvents LABgsize As System.Windows.Forms.Label
    Friend WithEvents lbFSIZE As System.Windows.Forms.Label
    Friend WithEvents LABfsize As System.Windows.Forms.Label
    Friend WithEvents lbESIZE As System.Windows.Forms.Label
    Friend WithEvents LABesize As System.Windows.Forms.Label
    Friend WithEvents lbDSIZE As System.Windows.Forms.Label
    Friend WithEvents LABdsize As System.Windows.Forms.Label
    Friend WithEvents lbDS As System.Windows.Forms.Label
    Friend WithEvents LABds As System.Windows.Forms.Label
    Friend WithEvents lbOS As System.Windows.Forms.Label
    Friend WithEvents LABos As System.Windows.Forms.Label
    Friend WithEvents lbGVM As System.Windows.Forms.Label
    Friend WithEvents LABgvm As System.Windows.Forms.Label
    Friend WithEvents lbFVM As System.Windows.Forms.Label
    Friend WithEvents LABfvm As System.Windows.Forms.Label
    Friend WithEvents lbEVM As System.Windows.Forms.Label
    Friend WithEvents LABevm As System.Windows.Forms.Label
    Friend WithEvents lbDVM As System.Windows.Forms.Label
    Friend WithEvents LABdvm As System.Windows.Forms.Label
    Friend WithEvents lbCVM As System.Windows.Forms.Label
    Friend WithEvents LABcvm As System.Windows.Forms.Label
    Friend WithEvents lbUD3 As System.Windows.Forms.Label
    Friend WithEvents LABud3 As System.Windows.Forms.Label
    Friend WithEvents lbUD2 As System.Windows.Forms.Label
    Friend WithEvents LABud2 As System.Windows.Forms.Label
    Friend WithEvents lbUD1 As System.Windows.Forms.Label
    Friend WithEvents LABud1 As System.Windows.Forms.Label
    Friend WithEvents lbUS3 As System.Windows.Forms.Label
    Friend WithEvents LABus3 As System.Windows.Forms.Label
    Friend WithEvents lbUS2 As System.Windows.Forms.Label
    Friend WithEvents LABus2 As System.Windows.Forms.Label
    Friend WithEvents lbUS1 As System.Windows.Forms.Label
    Friend WithEvents LABus1 As System.Windows.Forms.Label
    Friend WithEvents lbGPTDV As System.Windows.Forms.Label
    Friend WithEvents LABgptdv As System.Windows.Forms.Label
    Friend WithEvents lbVAULT As System.Windows.Forms.Label
    Friend WithEvents LABvault As System.Windows.Forms.Label
    Friend WithEvents FRAMEstatus As System.Windows.Forms.GroupBox
    Friend WithEvents LABstatus As System.Windows.Forms.Label
    Friend WithEvents lbBM As System.Windows.Forms.Label
    Friend WithEvents LABbm As System.Windows.Forms.Label
    Friend WithEvents lbPD As System.Windows.Forms.Label
    Friend WithEvents LABpd As System.Windows.Forms.Label
    Friend WithEvents PBARstatus As System.Windows.Forms.ProgressBar
    Friend WithEvents lbCD3 As System.Windows.Forms.Label
    Friend WithEvents lbCD2 As System.Windows.Forms.Label
    Friend WithEvents lbCD1 As System.Windows.Forms.Label
    Friend WithEvents LABoptical As System.Windows.Forms.Label

End Class
