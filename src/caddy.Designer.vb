<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class caddy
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(caddy))
        Me.mnustrip = New System.Windows.Forms.MenuStrip()
        Me.mnufile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuopen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnusave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnusettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveScreenLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnusettingsnow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnutools = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnscrambleFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllDataCarefulToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuhelpmain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuhelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuabout = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendProgramFileLocationToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmd01 = New System.Windows.Forms.TextBox()
        Me.cmd02 = New System.Windows.Forms.TextBox()
        Me.cmd03 = New System.Windows.Forms.TextBox()
        Me.cmd04 = New System.Windows.Forms.TextBox()
        Me.cmd05 = New System.Windows.Forms.TextBox()
        Me.cmd06 = New System.Windows.Forms.TextBox()
        Me.cmd10 = New System.Windows.Forms.TextBox()
        Me.cmd09 = New System.Windows.Forms.TextBox()
        Me.cmd08 = New System.Windows.Forms.TextBox()
        Me.cmd07 = New System.Windows.Forms.TextBox()
        Me.cmd25 = New System.Windows.Forms.TextBox()
        Me.cmd24 = New System.Windows.Forms.TextBox()
        Me.cmd23 = New System.Windows.Forms.TextBox()
        Me.cmd22 = New System.Windows.Forms.TextBox()
        Me.cmd21 = New System.Windows.Forms.TextBox()
        Me.cmd20 = New System.Windows.Forms.TextBox()
        Me.cmd19 = New System.Windows.Forms.TextBox()
        Me.cmd18 = New System.Windows.Forms.TextBox()
        Me.cmd17 = New System.Windows.Forms.TextBox()
        Me.cmd16 = New System.Windows.Forms.TextBox()
        Me.cmd30 = New System.Windows.Forms.TextBox()
        Me.cmd29 = New System.Windows.Forms.TextBox()
        Me.cmd28 = New System.Windows.Forms.TextBox()
        Me.cmd27 = New System.Windows.Forms.TextBox()
        Me.cmd26 = New System.Windows.Forms.TextBox()
        Me.cmd15 = New System.Windows.Forms.TextBox()
        Me.cmd14 = New System.Windows.Forms.TextBox()
        Me.cmd13 = New System.Windows.Forms.TextBox()
        Me.cmd12 = New System.Windows.Forms.TextBox()
        Me.cmd11 = New System.Windows.Forms.TextBox()
        Me.cmdstart = New System.Windows.Forms.TextBox()
        Me.cmdmove = New System.Windows.Forms.Button()
        Me.cmdrun = New System.Windows.Forms.Button()
        Me.edtxtwww = New System.Windows.Forms.TextBox()
        Me.edtxtuser = New System.Windows.Forms.TextBox()
        Me.edtxtpw = New System.Windows.Forms.TextBox()
        Me.edlblwww = New System.Windows.Forms.Label()
        Me.edlbluse = New System.Windows.Forms.Label()
        Me.edlblpw = New System.Windows.Forms.Label()
        Me.edchkbxenter = New System.Windows.Forms.CheckBox()
        Me.cmdtest = New System.Windows.Forms.Button()
        Me.edlblinst1 = New System.Windows.Forms.Label()
        Me.edlblinst2 = New System.Windows.Forms.Label()
        Me.edlblinst3 = New System.Windows.Forms.Label()
        Me.edcbostartdelay = New System.Windows.Forms.ComboBox()
        Me.edcbotabdelay = New System.Windows.Forms.ComboBox()
        Me.edlblcbo1 = New System.Windows.Forms.Label()
        Me.edlblcbo2 = New System.Windows.Forms.Label()
        Me.edcmdload = New System.Windows.Forms.Button()
        Me.edcmdclear = New System.Windows.Forms.Button()
        Me.edcmdexit = New System.Windows.Forms.Button()
        Me.edtxtbutname = New System.Windows.Forms.TextBox()
        Me.edlblbutname = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cmdpanel = New System.Windows.Forms.Panel()
        Me.edpanel = New System.Windows.Forms.Panel()
        Me.edlblinst6 = New System.Windows.Forms.Label()
        Me.edlblinst5 = New System.Windows.Forms.Label()
        Me.edlblinst4 = New System.Windows.Forms.Label()
        Me.edpanel2 = New System.Windows.Forms.Panel()
        Me.image1 = New System.Windows.Forms.PictureBox()
        Me.image2 = New System.Windows.Forms.PictureBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Imgglf = New System.Windows.Forms.PictureBox()
        Me.mnustrip.SuspendLayout()
        Me.cmdpanel.SuspendLayout()
        Me.edpanel.SuspendLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imgglf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnustrip
        '
        Me.mnustrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnufile, Me.mnusettings, Me.mnutools, Me.mnuhelpmain})
        Me.mnustrip.Location = New System.Drawing.Point(0, 0)
        Me.mnustrip.Name = "mnustrip"
        Me.mnustrip.Size = New System.Drawing.Size(585, 24)
        Me.mnustrip.TabIndex = 0
        Me.mnustrip.Text = "mnustrip"
        '
        'mnufile
        '
        Me.mnufile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuopen, Me.mnusave, Me.ExitToolStripMenuItem})
        Me.mnufile.Name = "mnufile"
        Me.mnufile.Size = New System.Drawing.Size(37, 20)
        Me.mnufile.Text = "File"
        '
        'mnuopen
        '
        Me.mnuopen.Name = "mnuopen"
        Me.mnuopen.Size = New System.Drawing.Size(180, 22)
        Me.mnuopen.Text = "Open Custom File"
        '
        'mnusave
        '
        Me.mnusave.Name = "mnusave"
        Me.mnusave.Size = New System.Drawing.Size(180, 22)
        Me.mnusave.Text = "Save Custom File As"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'mnusettings
        '
        Me.mnusettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveScreenLocationToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.mnusettingsnow})
        Me.mnusettings.Name = "mnusettings"
        Me.mnusettings.Size = New System.Drawing.Size(61, 20)
        Me.mnusettings.Text = "Settings"
        '
        'SaveScreenLocationToolStripMenuItem
        '
        Me.SaveScreenLocationToolStripMenuItem.Name = "SaveScreenLocationToolStripMenuItem"
        Me.SaveScreenLocationToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.SaveScreenLocationToolStripMenuItem.Text = "Save Screen Location"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'mnusettingsnow
        '
        Me.mnusettingsnow.Name = "mnusettingsnow"
        Me.mnusettingsnow.Size = New System.Drawing.Size(188, 22)
        Me.mnusettingsnow.Text = "Save All Settings Now"
        '
        'mnutools
        '
        Me.mnutools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnscrambleFileToolStripMenuItem, Me.ClearAllDataCarefulToolStripMenuItem})
        Me.mnutools.Name = "mnutools"
        Me.mnutools.Size = New System.Drawing.Size(47, 20)
        Me.mnutools.Text = "Tools"
        '
        'UnscrambleFileToolStripMenuItem
        '
        Me.UnscrambleFileToolStripMenuItem.Name = "UnscrambleFileToolStripMenuItem"
        Me.UnscrambleFileToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.UnscrambleFileToolStripMenuItem.Text = "Unscramble File"
        '
        'ClearAllDataCarefulToolStripMenuItem
        '
        Me.ClearAllDataCarefulToolStripMenuItem.Name = "ClearAllDataCarefulToolStripMenuItem"
        Me.ClearAllDataCarefulToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ClearAllDataCarefulToolStripMenuItem.Text = "Clear All Data (Careful)"
        '
        'mnuhelpmain
        '
        Me.mnuhelpmain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuhelp, Me.mnuabout, Me.SendProgramFileLocationToClipboardToolStripMenuItem})
        Me.mnuhelpmain.Name = "mnuhelpmain"
        Me.mnuhelpmain.Size = New System.Drawing.Size(44, 20)
        Me.mnuhelpmain.Text = "Help"
        '
        'mnuhelp
        '
        Me.mnuhelp.Name = "mnuhelp"
        Me.mnuhelp.Size = New System.Drawing.Size(288, 22)
        Me.mnuhelp.Text = "Help Info"
        '
        'mnuabout
        '
        Me.mnuabout.Name = "mnuabout"
        Me.mnuabout.Size = New System.Drawing.Size(288, 22)
        Me.mnuabout.Text = "About"
        '
        'SendProgramFileLocationToClipboardToolStripMenuItem
        '
        Me.SendProgramFileLocationToClipboardToolStripMenuItem.Name = "SendProgramFileLocationToClipboardToolStripMenuItem"
        Me.SendProgramFileLocationToClipboardToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.SendProgramFileLocationToClipboardToolStripMenuItem.Text = "Send Program File Location to Clipboard"
        '
        'cmd01
        '
        Me.cmd01.Location = New System.Drawing.Point(12, 14)
        Me.cmd01.Name = "cmd01"
        Me.cmd01.Size = New System.Drawing.Size(119, 20)
        Me.cmd01.TabIndex = 1
        '
        'cmd02
        '
        Me.cmd02.Location = New System.Drawing.Point(12, 40)
        Me.cmd02.Name = "cmd02"
        Me.cmd02.Size = New System.Drawing.Size(119, 20)
        Me.cmd02.TabIndex = 2
        '
        'cmd03
        '
        Me.cmd03.Location = New System.Drawing.Point(12, 66)
        Me.cmd03.Name = "cmd03"
        Me.cmd03.Size = New System.Drawing.Size(119, 20)
        Me.cmd03.TabIndex = 3
        '
        'cmd04
        '
        Me.cmd04.Location = New System.Drawing.Point(12, 92)
        Me.cmd04.Name = "cmd04"
        Me.cmd04.Size = New System.Drawing.Size(119, 20)
        Me.cmd04.TabIndex = 4
        '
        'cmd05
        '
        Me.cmd05.Location = New System.Drawing.Point(12, 118)
        Me.cmd05.Name = "cmd05"
        Me.cmd05.Size = New System.Drawing.Size(119, 20)
        Me.cmd05.TabIndex = 5
        '
        'cmd06
        '
        Me.cmd06.Location = New System.Drawing.Point(12, 144)
        Me.cmd06.Name = "cmd06"
        Me.cmd06.Size = New System.Drawing.Size(119, 20)
        Me.cmd06.TabIndex = 6
        '
        'cmd10
        '
        Me.cmd10.Location = New System.Drawing.Point(12, 248)
        Me.cmd10.Name = "cmd10"
        Me.cmd10.Size = New System.Drawing.Size(119, 20)
        Me.cmd10.TabIndex = 10
        '
        'cmd09
        '
        Me.cmd09.Location = New System.Drawing.Point(12, 222)
        Me.cmd09.Name = "cmd09"
        Me.cmd09.Size = New System.Drawing.Size(119, 20)
        Me.cmd09.TabIndex = 9
        '
        'cmd08
        '
        Me.cmd08.Location = New System.Drawing.Point(12, 196)
        Me.cmd08.Name = "cmd08"
        Me.cmd08.Size = New System.Drawing.Size(119, 20)
        Me.cmd08.TabIndex = 8
        '
        'cmd07
        '
        Me.cmd07.Location = New System.Drawing.Point(12, 170)
        Me.cmd07.Name = "cmd07"
        Me.cmd07.Size = New System.Drawing.Size(119, 20)
        Me.cmd07.TabIndex = 7
        '
        'cmd25
        '
        Me.cmd25.Location = New System.Drawing.Point(147, 248)
        Me.cmd25.Name = "cmd25"
        Me.cmd25.Size = New System.Drawing.Size(119, 20)
        Me.cmd25.TabIndex = 20
        '
        'cmd24
        '
        Me.cmd24.Location = New System.Drawing.Point(147, 222)
        Me.cmd24.Name = "cmd24"
        Me.cmd24.Size = New System.Drawing.Size(119, 20)
        Me.cmd24.TabIndex = 19
        '
        'cmd23
        '
        Me.cmd23.Location = New System.Drawing.Point(147, 196)
        Me.cmd23.Name = "cmd23"
        Me.cmd23.Size = New System.Drawing.Size(119, 20)
        Me.cmd23.TabIndex = 18
        '
        'cmd22
        '
        Me.cmd22.Location = New System.Drawing.Point(147, 170)
        Me.cmd22.Name = "cmd22"
        Me.cmd22.Size = New System.Drawing.Size(119, 20)
        Me.cmd22.TabIndex = 17
        '
        'cmd21
        '
        Me.cmd21.Location = New System.Drawing.Point(147, 144)
        Me.cmd21.Name = "cmd21"
        Me.cmd21.Size = New System.Drawing.Size(119, 20)
        Me.cmd21.TabIndex = 16
        '
        'cmd20
        '
        Me.cmd20.Location = New System.Drawing.Point(147, 118)
        Me.cmd20.Name = "cmd20"
        Me.cmd20.Size = New System.Drawing.Size(119, 20)
        Me.cmd20.TabIndex = 15
        '
        'cmd19
        '
        Me.cmd19.Location = New System.Drawing.Point(147, 92)
        Me.cmd19.Name = "cmd19"
        Me.cmd19.Size = New System.Drawing.Size(119, 20)
        Me.cmd19.TabIndex = 14
        '
        'cmd18
        '
        Me.cmd18.Location = New System.Drawing.Point(147, 66)
        Me.cmd18.Name = "cmd18"
        Me.cmd18.Size = New System.Drawing.Size(119, 20)
        Me.cmd18.TabIndex = 13
        '
        'cmd17
        '
        Me.cmd17.Location = New System.Drawing.Point(147, 40)
        Me.cmd17.Name = "cmd17"
        Me.cmd17.Size = New System.Drawing.Size(119, 20)
        Me.cmd17.TabIndex = 12
        '
        'cmd16
        '
        Me.cmd16.Location = New System.Drawing.Point(147, 14)
        Me.cmd16.Name = "cmd16"
        Me.cmd16.Size = New System.Drawing.Size(119, 20)
        Me.cmd16.TabIndex = 11
        '
        'cmd30
        '
        Me.cmd30.Location = New System.Drawing.Point(147, 378)
        Me.cmd30.Name = "cmd30"
        Me.cmd30.Size = New System.Drawing.Size(119, 20)
        Me.cmd30.TabIndex = 25
        '
        'cmd29
        '
        Me.cmd29.Location = New System.Drawing.Point(147, 352)
        Me.cmd29.Name = "cmd29"
        Me.cmd29.Size = New System.Drawing.Size(119, 20)
        Me.cmd29.TabIndex = 24
        '
        'cmd28
        '
        Me.cmd28.Location = New System.Drawing.Point(147, 326)
        Me.cmd28.Name = "cmd28"
        Me.cmd28.Size = New System.Drawing.Size(119, 20)
        Me.cmd28.TabIndex = 23
        '
        'cmd27
        '
        Me.cmd27.Location = New System.Drawing.Point(147, 300)
        Me.cmd27.Name = "cmd27"
        Me.cmd27.Size = New System.Drawing.Size(119, 20)
        Me.cmd27.TabIndex = 22
        '
        'cmd26
        '
        Me.cmd26.Location = New System.Drawing.Point(147, 274)
        Me.cmd26.Name = "cmd26"
        Me.cmd26.Size = New System.Drawing.Size(119, 20)
        Me.cmd26.TabIndex = 21
        '
        'cmd15
        '
        Me.cmd15.Location = New System.Drawing.Point(12, 378)
        Me.cmd15.Name = "cmd15"
        Me.cmd15.Size = New System.Drawing.Size(119, 20)
        Me.cmd15.TabIndex = 30
        '
        'cmd14
        '
        Me.cmd14.Location = New System.Drawing.Point(12, 352)
        Me.cmd14.Name = "cmd14"
        Me.cmd14.Size = New System.Drawing.Size(119, 20)
        Me.cmd14.TabIndex = 29
        '
        'cmd13
        '
        Me.cmd13.Location = New System.Drawing.Point(12, 326)
        Me.cmd13.Name = "cmd13"
        Me.cmd13.Size = New System.Drawing.Size(119, 20)
        Me.cmd13.TabIndex = 28
        '
        'cmd12
        '
        Me.cmd12.Location = New System.Drawing.Point(12, 300)
        Me.cmd12.Name = "cmd12"
        Me.cmd12.Size = New System.Drawing.Size(119, 20)
        Me.cmd12.TabIndex = 27
        '
        'cmd11
        '
        Me.cmd11.Location = New System.Drawing.Point(12, 274)
        Me.cmd11.Name = "cmd11"
        Me.cmd11.Size = New System.Drawing.Size(119, 20)
        Me.cmd11.TabIndex = 26
        '
        'cmdstart
        '
        Me.cmdstart.Location = New System.Drawing.Point(12, 37)
        Me.cmdstart.Name = "cmdstart"
        Me.cmdstart.Size = New System.Drawing.Size(87, 20)
        Me.cmdstart.TabIndex = 31
        Me.cmdstart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdmove
        '
        Me.cmdmove.Location = New System.Drawing.Point(115, 37)
        Me.cmdmove.Name = "cmdmove"
        Me.cmdmove.Size = New System.Drawing.Size(75, 23)
        Me.cmdmove.TabIndex = 32
        Me.cmdmove.Text = "Move Me"
        Me.cmdmove.UseVisualStyleBackColor = True
        '
        'cmdrun
        '
        Me.cmdrun.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdrun.Location = New System.Drawing.Point(200, 37)
        Me.cmdrun.Name = "cmdrun"
        Me.cmdrun.Size = New System.Drawing.Size(75, 23)
        Me.cmdrun.TabIndex = 33
        Me.cmdrun.Text = "EDIT?"
        Me.cmdrun.UseVisualStyleBackColor = True
        '
        'edtxtwww
        '
        Me.edtxtwww.Location = New System.Drawing.Point(17, 117)
        Me.edtxtwww.Name = "edtxtwww"
        Me.edtxtwww.Size = New System.Drawing.Size(262, 20)
        Me.edtxtwww.TabIndex = 34
        Me.edtxtwww.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.edtxtwww.Visible = False
        '
        'edtxtuser
        '
        Me.edtxtuser.Location = New System.Drawing.Point(114, 155)
        Me.edtxtuser.Name = "edtxtuser"
        Me.edtxtuser.Size = New System.Drawing.Size(165, 20)
        Me.edtxtuser.TabIndex = 35
        Me.edtxtuser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.edtxtuser.Visible = False
        '
        'edtxtpw
        '
        Me.edtxtpw.Location = New System.Drawing.Point(114, 183)
        Me.edtxtpw.Name = "edtxtpw"
        Me.edtxtpw.Size = New System.Drawing.Size(165, 20)
        Me.edtxtpw.TabIndex = 36
        Me.edtxtpw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.edtxtpw.Visible = False
        '
        'edlblwww
        '
        Me.edlblwww.AutoSize = True
        Me.edlblwww.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblwww.Location = New System.Drawing.Point(23, 98)
        Me.edlblwww.Name = "edlblwww"
        Me.edlblwww.Size = New System.Drawing.Size(221, 16)
        Me.edlblwww.TabIndex = 37
        Me.edlblwww.Text = "www url?   If None,, leave blank"
        Me.edlblwww.Visible = False
        '
        'edlbluse
        '
        Me.edlbluse.AutoSize = True
        Me.edlbluse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlbluse.Location = New System.Drawing.Point(14, 155)
        Me.edlbluse.Name = "edlbluse"
        Me.edlbluse.Size = New System.Drawing.Size(94, 16)
        Me.edlbluse.TabIndex = 38
        Me.edlbluse.Text = "User Name?"
        Me.edlbluse.Visible = False
        '
        'edlblpw
        '
        Me.edlblpw.AutoSize = True
        Me.edlblpw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblpw.Location = New System.Drawing.Point(14, 187)
        Me.edlblpw.Name = "edlblpw"
        Me.edlblpw.Size = New System.Drawing.Size(84, 16)
        Me.edlblpw.TabIndex = 39
        Me.edlblpw.Text = "Password?"
        Me.edlblpw.Visible = False
        '
        'edchkbxenter
        '
        Me.edchkbxenter.AutoSize = True
        Me.edchkbxenter.Checked = True
        Me.edchkbxenter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.edchkbxenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edchkbxenter.Location = New System.Drawing.Point(12, 221)
        Me.edchkbxenter.Name = "edchkbxenter"
        Me.edchkbxenter.Size = New System.Drawing.Size(232, 20)
        Me.edchkbxenter.TabIndex = 40
        Me.edchkbxenter.Text = "Check if You Wish ""Enter"" key after"
        Me.edchkbxenter.UseVisualStyleBackColor = True
        Me.edchkbxenter.Visible = False
        '
        'cmdtest
        '
        Me.cmdtest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdtest.Location = New System.Drawing.Point(411, 1)
        Me.cmdtest.Name = "cmdtest"
        Me.cmdtest.Size = New System.Drawing.Size(75, 23)
        Me.cmdtest.TabIndex = 41
        Me.cmdtest.Text = "Test"
        Me.cmdtest.UseVisualStyleBackColor = True
        Me.cmdtest.Visible = False
        '
        'edlblinst1
        '
        Me.edlblinst1.AutoSize = True
        Me.edlblinst1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblinst1.Location = New System.Drawing.Point(28, 10)
        Me.edlblinst1.Name = "edlblinst1"
        Me.edlblinst1.Size = New System.Drawing.Size(241, 16)
        Me.edlblinst1.TabIndex = 42
        Me.edlblinst1.Text = " Click 1 of the 30 boxes on the left "
        Me.edlblinst1.Visible = False
        '
        'edlblinst2
        '
        Me.edlblinst2.AutoSize = True
        Me.edlblinst2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblinst2.Location = New System.Drawing.Point(37, 28)
        Me.edlblinst2.Name = "edlblinst2"
        Me.edlblinst2.Size = New System.Drawing.Size(232, 16)
        Me.edlblinst2.TabIndex = 43
        Me.edlblinst2.Text = " ...  in order to edit its data below"
        Me.edlblinst2.Visible = False
        '
        'edlblinst3
        '
        Me.edlblinst3.AutoSize = True
        Me.edlblinst3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.edlblinst3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblinst3.Location = New System.Drawing.Point(11, 257)
        Me.edlblinst3.Name = "edlblinst3"
        Me.edlblinst3.Size = New System.Drawing.Size(272, 16)
        Me.edlblinst3.TabIndex = 44
        Me.edlblinst3.Text = " The below seconds are used for ALL entries"
        Me.edlblinst3.Visible = False
        '
        'edcbostartdelay
        '
        Me.edcbostartdelay.FormattingEnabled = True
        Me.edcbostartdelay.Location = New System.Drawing.Point(156, 280)
        Me.edcbostartdelay.Name = "edcbostartdelay"
        Me.edcbostartdelay.Size = New System.Drawing.Size(77, 21)
        Me.edcbostartdelay.TabIndex = 45
        Me.edcbostartdelay.Visible = False
        '
        'edcbotabdelay
        '
        Me.edcbotabdelay.FormattingEnabled = True
        Me.edcbotabdelay.Location = New System.Drawing.Point(156, 307)
        Me.edcbotabdelay.Name = "edcbotabdelay"
        Me.edcbotabdelay.Size = New System.Drawing.Size(77, 21)
        Me.edcbotabdelay.TabIndex = 46
        Me.edcbotabdelay.Visible = False
        '
        'edlblcbo1
        '
        Me.edlblcbo1.AutoSize = True
        Me.edlblcbo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.edlblcbo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblcbo1.Location = New System.Drawing.Point(50, 285)
        Me.edlblcbo1.Name = "edlblcbo1"
        Me.edlblcbo1.Size = New System.Drawing.Size(74, 16)
        Me.edlblcbo1.TabIndex = 48
        Me.edlblcbo1.Text = "Delay Start"
        Me.edlblcbo1.Visible = False
        '
        'edlblcbo2
        '
        Me.edlblcbo2.AutoSize = True
        Me.edlblcbo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.edlblcbo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblcbo2.Location = New System.Drawing.Point(50, 312)
        Me.edlblcbo2.Name = "edlblcbo2"
        Me.edlblcbo2.Size = New System.Drawing.Size(72, 16)
        Me.edlblcbo2.TabIndex = 49
        Me.edlblcbo2.Text = "Delay Tab"
        Me.edlblcbo2.Visible = False
        '
        'edcmdload
        '
        Me.edcmdload.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.edcmdload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edcmdload.Location = New System.Drawing.Point(22, 349)
        Me.edcmdload.Name = "edcmdload"
        Me.edcmdload.Size = New System.Drawing.Size(85, 33)
        Me.edcmdload.TabIndex = 51
        Me.edcmdload.Text = "LOAD"
        Me.edcmdload.UseVisualStyleBackColor = False
        Me.edcmdload.Visible = False
        '
        'edcmdclear
        '
        Me.edcmdclear.BackColor = System.Drawing.Color.Red
        Me.edcmdclear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edcmdclear.Location = New System.Drawing.Point(117, 354)
        Me.edcmdclear.Name = "edcmdclear"
        Me.edcmdclear.Size = New System.Drawing.Size(77, 23)
        Me.edcmdclear.TabIndex = 52
        Me.edcmdclear.Text = "Clear"
        Me.edcmdclear.UseVisualStyleBackColor = False
        Me.edcmdclear.Visible = False
        '
        'edcmdexit
        '
        Me.edcmdexit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.edcmdexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edcmdexit.Location = New System.Drawing.Point(215, 349)
        Me.edcmdexit.Name = "edcmdexit"
        Me.edcmdexit.Size = New System.Drawing.Size(77, 33)
        Me.edcmdexit.TabIndex = 53
        Me.edcmdexit.Text = "Exit"
        Me.edcmdexit.UseVisualStyleBackColor = False
        Me.edcmdexit.Visible = False
        '
        'edtxtbutname
        '
        Me.edtxtbutname.Location = New System.Drawing.Point(156, 59)
        Me.edtxtbutname.Name = "edtxtbutname"
        Me.edtxtbutname.Size = New System.Drawing.Size(119, 20)
        Me.edtxtbutname.TabIndex = 54
        Me.edtxtbutname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.edtxtbutname.Visible = False
        '
        'edlblbutname
        '
        Me.edlblbutname.AutoSize = True
        Me.edlblbutname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblbutname.Location = New System.Drawing.Point(32, 59)
        Me.edlblbutname.Name = "edlblbutname"
        Me.edlblbutname.Size = New System.Drawing.Size(104, 16)
        Me.edlblbutname.TabIndex = 55
        Me.edlblbutname.Text = "Button Name?"
        Me.edlblbutname.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog2"
        '
        'cmdpanel
        '
        Me.cmdpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdpanel.Controls.Add(Me.cmd14)
        Me.cmdpanel.Controls.Add(Me.cmd01)
        Me.cmdpanel.Controls.Add(Me.cmd02)
        Me.cmdpanel.Controls.Add(Me.cmd03)
        Me.cmdpanel.Controls.Add(Me.cmd04)
        Me.cmdpanel.Controls.Add(Me.cmd05)
        Me.cmdpanel.Controls.Add(Me.cmd06)
        Me.cmdpanel.Controls.Add(Me.cmd07)
        Me.cmdpanel.Controls.Add(Me.cmd08)
        Me.cmdpanel.Controls.Add(Me.cmd09)
        Me.cmdpanel.Controls.Add(Me.cmd10)
        Me.cmdpanel.Controls.Add(Me.cmd16)
        Me.cmdpanel.Controls.Add(Me.cmd17)
        Me.cmdpanel.Controls.Add(Me.cmd18)
        Me.cmdpanel.Controls.Add(Me.cmd19)
        Me.cmdpanel.Controls.Add(Me.cmd20)
        Me.cmdpanel.Controls.Add(Me.cmd21)
        Me.cmdpanel.Controls.Add(Me.cmd22)
        Me.cmdpanel.Controls.Add(Me.cmd23)
        Me.cmdpanel.Controls.Add(Me.cmd24)
        Me.cmdpanel.Controls.Add(Me.cmd25)
        Me.cmdpanel.Controls.Add(Me.cmd26)
        Me.cmdpanel.Controls.Add(Me.cmd27)
        Me.cmdpanel.Controls.Add(Me.cmd28)
        Me.cmdpanel.Controls.Add(Me.cmd29)
        Me.cmdpanel.Controls.Add(Me.cmd15)
        Me.cmdpanel.Controls.Add(Me.cmd30)
        Me.cmdpanel.Controls.Add(Me.cmd11)
        Me.cmdpanel.Controls.Add(Me.cmd13)
        Me.cmdpanel.Controls.Add(Me.cmd12)
        Me.cmdpanel.Location = New System.Drawing.Point(0, 73)
        Me.cmdpanel.Name = "cmdpanel"
        Me.cmdpanel.Size = New System.Drawing.Size(287, 408)
        Me.cmdpanel.TabIndex = 56
        '
        'edpanel
        '
        Me.edpanel.BackColor = System.Drawing.Color.Gainsboro
        Me.edpanel.Controls.Add(Me.edlblinst6)
        Me.edpanel.Controls.Add(Me.edlblinst5)
        Me.edpanel.Controls.Add(Me.edlblinst4)
        Me.edpanel.Controls.Add(Me.edlblbutname)
        Me.edpanel.Controls.Add(Me.edtxtbutname)
        Me.edpanel.Controls.Add(Me.edcmdexit)
        Me.edpanel.Controls.Add(Me.edcmdclear)
        Me.edpanel.Controls.Add(Me.edcmdload)
        Me.edpanel.Controls.Add(Me.edlblcbo2)
        Me.edpanel.Controls.Add(Me.edlblcbo1)
        Me.edpanel.Controls.Add(Me.edcbotabdelay)
        Me.edpanel.Controls.Add(Me.edcbostartdelay)
        Me.edpanel.Controls.Add(Me.edlblinst3)
        Me.edpanel.Controls.Add(Me.edlblinst2)
        Me.edpanel.Controls.Add(Me.edlblinst1)
        Me.edpanel.Controls.Add(Me.edchkbxenter)
        Me.edpanel.Controls.Add(Me.edlblpw)
        Me.edpanel.Controls.Add(Me.edlbluse)
        Me.edpanel.Controls.Add(Me.edlblwww)
        Me.edpanel.Controls.Add(Me.edtxtpw)
        Me.edpanel.Controls.Add(Me.edtxtuser)
        Me.edpanel.Controls.Add(Me.edtxtwww)
        Me.edpanel.Controls.Add(Me.edpanel2)
        Me.edpanel.Location = New System.Drawing.Point(281, 24)
        Me.edpanel.Name = "edpanel"
        Me.edpanel.Size = New System.Drawing.Size(305, 457)
        Me.edpanel.TabIndex = 58
        '
        'edlblinst6
        '
        Me.edlblinst6.AutoSize = True
        Me.edlblinst6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblinst6.Location = New System.Drawing.Point(18, 432)
        Me.edlblinst6.Name = "edlblinst6"
        Me.edlblinst6.Size = New System.Drawing.Size(254, 16)
        Me.edlblinst6.TabIndex = 58
        Me.edlblinst6.Text = "right mouse click for www, left for name/pw"
        Me.edlblinst6.Visible = False
        '
        'edlblinst5
        '
        Me.edlblinst5.AutoSize = True
        Me.edlblinst5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblinst5.Location = New System.Drawing.Point(19, 410)
        Me.edlblinst5.Name = "edlblinst5"
        Me.edlblinst5.Size = New System.Drawing.Size(278, 16)
        Me.edlblinst5.TabIndex = 57
        Me.edlblinst5.Text = "Save Settings now (upper menu) to save work"
        Me.edlblinst5.Visible = False
        '
        'edlblinst4
        '
        Me.edlblinst4.AutoSize = True
        Me.edlblinst4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edlblinst4.Location = New System.Drawing.Point(18, 389)
        Me.edlblinst4.Name = "edlblinst4"
        Me.edlblinst4.Size = New System.Drawing.Size(231, 16)
        Me.edlblinst4.TabIndex = 56
        Me.edlblinst4.Text = "When done, press 'RUN?' to go to run"
        Me.edlblinst4.Visible = False
        '
        'edpanel2
        '
        Me.edpanel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.edpanel2.Location = New System.Drawing.Point(3, 245)
        Me.edpanel2.Name = "edpanel2"
        Me.edpanel2.Size = New System.Drawing.Size(299, 98)
        Me.edpanel2.TabIndex = 59
        '
        'image1
        '
        Me.image1.BackColor = System.Drawing.Color.White
        Me.image1.Location = New System.Drawing.Point(215, 0)
        Me.image1.Name = "image1"
        Me.image1.Size = New System.Drawing.Size(60, 24)
        Me.image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.image1.TabIndex = 60
        Me.image1.TabStop = False
        Me.image1.Visible = False
        '
        'image2
        '
        Me.image2.BackColor = System.Drawing.Color.White
        Me.image2.ErrorImage = Nothing
        Me.image2.Image = CType(resources.GetObject("image2.Image"), System.Drawing.Image)
        Me.image2.Location = New System.Drawing.Point(321, 0)
        Me.image2.Name = "image2"
        Me.image2.Size = New System.Drawing.Size(58, 24)
        Me.image2.TabIndex = 61
        Me.image2.TabStop = False
        Me.image2.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'Imgglf
        '
        Me.Imgglf.Image = CType(resources.GetObject("Imgglf.Image"), System.Drawing.Image)
        Me.Imgglf.Location = New System.Drawing.Point(0, 1)
        Me.Imgglf.Name = "Imgglf"
        Me.Imgglf.Size = New System.Drawing.Size(579, 479)
        Me.Imgglf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imgglf.TabIndex = 62
        Me.Imgglf.TabStop = False
        '
        'caddy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(585, 481)
        Me.Controls.Add(Me.cmdpanel)
        Me.Controls.Add(Me.image2)
        Me.Controls.Add(Me.cmdtest)
        Me.Controls.Add(Me.image1)
        Me.Controls.Add(Me.cmdrun)
        Me.Controls.Add(Me.cmdmove)
        Me.Controls.Add(Me.cmdstart)
        Me.Controls.Add(Me.mnustrip)
        Me.Controls.Add(Me.edpanel)
        Me.Controls.Add(Me.Imgglf)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnustrip
        Me.MaximizeBox = False
        Me.Name = "caddy"
        Me.Text = "welretro 2000 caddy"
        Me.mnustrip.ResumeLayout(False)
        Me.mnustrip.PerformLayout()
        Me.cmdpanel.ResumeLayout(False)
        Me.cmdpanel.PerformLayout()
        Me.edpanel.ResumeLayout(False)
        Me.edpanel.PerformLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imgglf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnustrip As MenuStrip
    Friend WithEvents mnufile As ToolStripMenuItem
    Friend WithEvents mnuopen As ToolStripMenuItem
    Friend WithEvents mnusettings As ToolStripMenuItem
    Friend WithEvents mnusettingsnow As ToolStripMenuItem
    Friend WithEvents cmd01 As TextBox
    Friend WithEvents cmd02 As TextBox
    Friend WithEvents cmd03 As TextBox
    Friend WithEvents cmd04 As TextBox
    Friend WithEvents cmd05 As TextBox
    Friend WithEvents cmd06 As TextBox
    Friend WithEvents cmd10 As TextBox
    Friend WithEvents cmd09 As TextBox
    Friend WithEvents cmd08 As TextBox
    Friend WithEvents cmd07 As TextBox
    Friend WithEvents cmd25 As TextBox
    Friend WithEvents cmd24 As TextBox
    Friend WithEvents cmd23 As TextBox
    Friend WithEvents cmd22 As TextBox
    Friend WithEvents cmd21 As TextBox
    Friend WithEvents cmd20 As TextBox
    Friend WithEvents cmd19 As TextBox
    Friend WithEvents cmd18 As TextBox
    Friend WithEvents cmd17 As TextBox
    Friend WithEvents cmd16 As TextBox
    Friend WithEvents cmd30 As TextBox
    Friend WithEvents cmd29 As TextBox
    Friend WithEvents cmd28 As TextBox
    Friend WithEvents cmd27 As TextBox
    Friend WithEvents cmd26 As TextBox
    Friend WithEvents cmd15 As TextBox
    Friend WithEvents cmd14 As TextBox
    Friend WithEvents cmd13 As TextBox
    Friend WithEvents cmd12 As TextBox
    Friend WithEvents cmd11 As TextBox
    Friend WithEvents cmdstart As TextBox
    Friend WithEvents cmdmove As Button
    Friend WithEvents cmdrun As Button
    Friend WithEvents edtxtwww As TextBox
    Friend WithEvents edtxtuser As TextBox
    Friend WithEvents edtxtpw As TextBox
    Friend WithEvents edlblwww As Label
    Friend WithEvents mnuhelpmain As ToolStripMenuItem
    Friend WithEvents mnuhelp As ToolStripMenuItem
    Friend WithEvents mnuabout As ToolStripMenuItem
    Friend WithEvents edlbluse As Label
    Friend WithEvents edlblpw As Label
    Friend WithEvents edchkbxenter As CheckBox
    Friend WithEvents cmdtest As Button
    Friend WithEvents edlblinst1 As Label
    Friend WithEvents edlblinst2 As Label
    Friend WithEvents edlblinst3 As Label
    Friend WithEvents edcbostartdelay As ComboBox
    Friend WithEvents edcbotabdelay As ComboBox
    Friend WithEvents edlblcbo1 As Label
    Friend WithEvents edlblcbo2 As Label
    Friend WithEvents edcmdload As Button
    Friend WithEvents edcmdclear As Button
    Friend WithEvents edcmdexit As Button
    Friend WithEvents edtxtbutname As TextBox
    Friend WithEvents edlblbutname As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents mnusave As ToolStripMenuItem
    Friend WithEvents mnutools As ToolStripMenuItem
    Friend WithEvents UnscrambleFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClearAllDataCarefulToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmdpanel As Panel
    Friend WithEvents edpanel As Panel
    Friend WithEvents edlblinst6 As Label
    Friend WithEvents edlblinst5 As Label
    Friend WithEvents edlblinst4 As Label
    Friend WithEvents edpanel2 As Panel
    Friend WithEvents image2 As PictureBox
    Friend WithEvents image1 As PictureBox
    Friend WithEvents Timer3 As Timer
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Imgglf As PictureBox
    Friend WithEvents SendProgramFileLocationToClipboardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveScreenLocationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As ToolStripMenuItem
End Class
