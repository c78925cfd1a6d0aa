Partial Class frmPostalCodeWorldMexico
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtDayLightSaving As System.Windows.Forms.TextBox
    Friend WithEvents txtLatitude As System.Windows.Forms.TextBox
    Friend WithEvents txtLongitude As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditsAvailable As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtTimeZone As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLookup As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtOldAreaCode As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAreaCode As System.Windows.Forms.TextBox
    Friend WithEvents txtStateABBR As System.Windows.Forms.TextBox
    Friend WithEvents txtColonyName As System.Windows.Forms.TextBox
    Friend WithEvents txtCityName As System.Windows.Forms.TextBox
    Friend WithEvents txtStateName As System.Windows.Forms.TextBox
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents btnFreeLicense As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnSubscribe As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnSettings As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnAbout As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnExit As System.Windows.Forms.ToolBarButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPostalCodeWorldMexico))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtNewAreaCode = New System.Windows.Forms.TextBox
        Me.txtTimeZone = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtOldAreaCode = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtStateABBR = New System.Windows.Forms.TextBox
        Me.txtDayLightSaving = New System.Windows.Forms.TextBox
        Me.txtLatitude = New System.Windows.Forms.TextBox
        Me.txtLongitude = New System.Windows.Forms.TextBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.txtCreditsAvailable = New System.Windows.Forms.TextBox
        Me.txtColonyName = New System.Windows.Forms.TextBox
        Me.txtCityName = New System.Windows.Forms.TextBox
        Me.txtStateName = New System.Windows.Forms.TextBox
        Me.txtPostalCode = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtLookup = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnProcess = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.btnFreeLicense = New System.Windows.Forms.ToolBarButton
        Me.btnSubscribe = New System.Windows.Forms.ToolBarButton
        Me.btnSettings = New System.Windows.Forms.ToolBarButton
        Me.btnAbout = New System.Windows.Forms.ToolBarButton
        Me.btnExit = New System.Windows.Forms.ToolBarButton
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, -6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(520, 78)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtNewAreaCode)
        Me.GroupBox3.Controls.Add(Me.txtTimeZone)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.txtOldAreaCode)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.txtStateABBR)
        Me.GroupBox3.Controls.Add(Me.txtDayLightSaving)
        Me.GroupBox3.Controls.Add(Me.txtLatitude)
        Me.GroupBox3.Controls.Add(Me.txtLongitude)
        Me.GroupBox3.Controls.Add(Me.txtMessage)
        Me.GroupBox3.Controls.Add(Me.txtCreditsAvailable)
        Me.GroupBox3.Controls.Add(Me.txtColonyName)
        Me.GroupBox3.Controls.Add(Me.txtCityName)
        Me.GroupBox3.Controls.Add(Me.txtStateName)
        Me.GroupBox3.Controls.Add(Me.txtPostalCode)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 184)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(712, 152)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Results"
        '
        'txtNewAreaCode
        '
        Me.txtNewAreaCode.Location = New System.Drawing.Point(568, 48)
        Me.txtNewAreaCode.Name = "txtNewAreaCode"
        Me.txtNewAreaCode.ReadOnly = True
        Me.txtNewAreaCode.Size = New System.Drawing.Size(135, 20)
        Me.txtNewAreaCode.TabIndex = 37
        Me.txtNewAreaCode.Text = ""
        '
        'txtTimeZone
        '
        Me.txtTimeZone.Location = New System.Drawing.Point(320, 48)
        Me.txtTimeZone.Name = "txtTimeZone"
        Me.txtTimeZone.ReadOnly = True
        Me.txtTimeZone.Size = New System.Drawing.Size(135, 20)
        Me.txtTimeZone.TabIndex = 21
        Me.txtTimeZone.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(472, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 23)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Message"
        '
        'txtOldAreaCode
        '
        Me.txtOldAreaCode.Location = New System.Drawing.Point(568, 24)
        Me.txtOldAreaCode.Name = "txtOldAreaCode"
        Me.txtOldAreaCode.ReadOnly = True
        Me.txtOldAreaCode.Size = New System.Drawing.Size(135, 20)
        Me.txtOldAreaCode.TabIndex = 35
        Me.txtOldAreaCode.Text = ""
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(472, 48)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 36
        Me.Label41.Text = "New Area Code"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(472, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Old Area Code"
        '
        'txtStateABBR
        '
        Me.txtStateABBR.Location = New System.Drawing.Point(80, 120)
        Me.txtStateABBR.Name = "txtStateABBR"
        Me.txtStateABBR.ReadOnly = True
        Me.txtStateABBR.Size = New System.Drawing.Size(135, 20)
        Me.txtStateABBR.TabIndex = 9
        Me.txtStateABBR.Text = ""
        '
        'txtDayLightSaving
        '
        Me.txtDayLightSaving.Location = New System.Drawing.Point(568, 72)
        Me.txtDayLightSaving.Name = "txtDayLightSaving"
        Me.txtDayLightSaving.ReadOnly = True
        Me.txtDayLightSaving.Size = New System.Drawing.Size(135, 20)
        Me.txtDayLightSaving.TabIndex = 31
        Me.txtDayLightSaving.Text = ""
        '
        'txtLatitude
        '
        Me.txtLatitude.Location = New System.Drawing.Point(320, 96)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.ReadOnly = True
        Me.txtLatitude.Size = New System.Drawing.Size(135, 20)
        Me.txtLatitude.TabIndex = 25
        Me.txtLatitude.Text = ""
        '
        'txtLongitude
        '
        Me.txtLongitude.Location = New System.Drawing.Point(320, 72)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.ReadOnly = True
        Me.txtLongitude.Size = New System.Drawing.Size(135, 20)
        Me.txtLongitude.TabIndex = 23
        Me.txtLongitude.Text = ""
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(568, 96)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(135, 20)
        Me.txtMessage.TabIndex = 29
        Me.txtMessage.Text = ""
        '
        'txtCreditsAvailable
        '
        Me.txtCreditsAvailable.Location = New System.Drawing.Point(320, 24)
        Me.txtCreditsAvailable.Name = "txtCreditsAvailable"
        Me.txtCreditsAvailable.ReadOnly = True
        Me.txtCreditsAvailable.Size = New System.Drawing.Size(135, 20)
        Me.txtCreditsAvailable.TabIndex = 19
        Me.txtCreditsAvailable.Text = ""
        '
        'txtColonyName
        '
        Me.txtColonyName.Location = New System.Drawing.Point(80, 96)
        Me.txtColonyName.Name = "txtColonyName"
        Me.txtColonyName.ReadOnly = True
        Me.txtColonyName.Size = New System.Drawing.Size(135, 20)
        Me.txtColonyName.TabIndex = 7
        Me.txtColonyName.Text = ""
        '
        'txtCityName
        '
        Me.txtCityName.Location = New System.Drawing.Point(80, 72)
        Me.txtCityName.Name = "txtCityName"
        Me.txtCityName.ReadOnly = True
        Me.txtCityName.Size = New System.Drawing.Size(135, 20)
        Me.txtCityName.TabIndex = 5
        Me.txtCityName.Text = ""
        '
        'txtStateName
        '
        Me.txtStateName.Location = New System.Drawing.Point(80, 48)
        Me.txtStateName.Name = "txtStateName"
        Me.txtStateName.ReadOnly = True
        Me.txtStateName.Size = New System.Drawing.Size(135, 20)
        Me.txtStateName.TabIndex = 3
        Me.txtStateName.Text = ""
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(80, 24)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.ReadOnly = True
        Me.txtPostalCode.Size = New System.Drawing.Size(135, 20)
        Me.txtPostalCode.TabIndex = 1
        Me.txtPostalCode.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(472, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Day Light Saving"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(232, 96)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Latitude"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(232, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Longitude"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(232, 48)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Time Zone"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(232, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Credits Available"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "State ABBR"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 96)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Colony Name"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 72)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "City Name"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "State Name"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Postal Code"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtLicense)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtLookup)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(712, 56)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Web Service"
        '
        'txtLicense
        '
        Me.txtLicense.Location = New System.Drawing.Point(344, 24)
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Size = New System.Drawing.Size(144, 20)
        Me.txtLicense.TabIndex = 33
        Me.txtLicense.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(256, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "License Key"
        '
        'txtLookup
        '
        Me.txtLookup.Location = New System.Drawing.Point(96, 24)
        Me.txtLookup.Name = "txtLookup"
        Me.txtLookup.Size = New System.Drawing.Size(144, 20)
        Me.txtLookup.TabIndex = 1
        Me.txtLookup.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Postal Code"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(344, 152)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "&Clear"
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(232, 152)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.TabIndex = 8
        Me.btnProcess.Text = "&Process"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnFreeLicense, Me.btnSubscribe, Me.btnSettings, Me.btnAbout, Me.btnExit})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(48, 48)
        Me.ToolBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ToolBar1.Divider = False
        Me.ToolBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(448, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(288, 72)
        Me.ToolBar1.TabIndex = 62
        '
        'btnFreeLicense
        '
        Me.btnFreeLicense.ImageIndex = 0
        Me.btnFreeLicense.Text = "Free License"
        '
        'btnSubscribe
        '
        Me.btnSubscribe.ImageIndex = 1
        Me.btnSubscribe.Text = "Subscribe"
        '
        'btnSettings
        '
        Me.btnSettings.ImageIndex = 2
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.Visible = False
        '
        'btnAbout
        '
        Me.btnAbout.ImageIndex = 3
        Me.btnAbout.Text = "About"
        '
        'btnExit
        '
        Me.btnExit.ImageIndex = 4
        Me.btnExit.Text = "Exit"
        '
        'frmPostalCodeWorldMexico
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(734, 348)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnProcess)
        Me.Controls.Add(Me.btnClear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPostalCodeWorldMexico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPostalCodeWorldMexico"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
