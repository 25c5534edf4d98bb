<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.comboLibrary_Cap = New System.Windows.Forms.ComboBox
        Me.tbLibDetail = New System.Windows.Forms.TextBox
        Me.comboLibrary = New System.Windows.Forms.ComboBox
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.comboMaxErrorRate_Cap = New System.Windows.Forms.ComboBox
        Me.comboMaxErrorRate = New System.Windows.Forms.ComboBox
        Me.Panel_Cap_4 = New System.Windows.Forms.Panel
        Me.lbl_C3_SandP = New System.Windows.Forms.Label
        Me.lbl_C2_SandP = New System.Windows.Forms.Label
        Me.lbl_C1_SandP = New System.Windows.Forms.Label
        Me.Panel_Cap_2 = New System.Windows.Forms.Panel
        Me.lbl_C2_Serial = New System.Windows.Forms.Label
        Me.lbl_C1_Serial = New System.Windows.Forms.Label
        Me.Panel_Cap_3 = New System.Windows.Forms.Panel
        Me.lbl_C2_Parallel = New System.Windows.Forms.Label
        Me.lbl_C1_Parallel = New System.Windows.Forms.Label
        Me.Panel_Res_4 = New System.Windows.Forms.Panel
        Me.lbl_R1_SandP = New System.Windows.Forms.Label
        Me.lbl_R2_SandP = New System.Windows.Forms.Label
        Me.lbl_R3_SandP = New System.Windows.Forms.Label
        Me.Panel_Res_3 = New System.Windows.Forms.Panel
        Me.lbl_R1_Parallel = New System.Windows.Forms.Label
        Me.lbl_R2_Parallel = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.Panel_Res_2 = New System.Windows.Forms.Panel
        Me.lbl_R1_Serial = New System.Windows.Forms.Label
        Me.lbl_R2_Serial = New System.Windows.Forms.Label
        Me.Panel_Cap_1 = New System.Windows.Forms.Panel
        Me.lbl_C1_Single = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel_Res_1 = New System.Windows.Forms.Panel
        Me.lbl_R1_single = New System.Windows.Forms.Label
        Me.lblDetail_ErrorRate = New System.Windows.Forms.Label
        Me.chkMode_SerialParallel = New System.Windows.Forms.CheckBox
        Me.chkMode_Parallel = New System.Windows.Forms.CheckBox
        Me.chkMode_Single = New System.Windows.Forms.CheckBox
        Me.chkMode_Serial = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDetail_ErrorValue = New System.Windows.Forms.Label
        Me.lblDetail_Value = New System.Windows.Forms.Label
        Me.Panel_Bk = New System.Windows.Forms.Panel
        Me.lblValueCaption = New System.Windows.Forms.Label
        Me.lstResult = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.btGo = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbDesiredValue_Cap = New System.Windows.Forms.TextBox
        Me.tbDesiredValue = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbResistance = New System.Windows.Forms.RadioButton
        Me.rbCapacitance = New System.Windows.Forms.RadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel_Cap_4.SuspendLayout()
        Me.Panel_Cap_2.SuspendLayout()
        Me.Panel_Cap_3.SuspendLayout()
        Me.Panel_Res_4.SuspendLayout()
        Me.Panel_Res_3.SuspendLayout()
        Me.Panel_Res_2.SuspendLayout()
        Me.Panel_Cap_1.SuspendLayout()
        Me.Panel_Res_1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comboLibrary_Cap)
        Me.GroupBox1.Controls.Add(Me.tbLibDetail)
        Me.GroupBox1.Controls.Add(Me.comboLibrary)
        Me.GroupBox1.Controls.Add(Me.picLogo)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 119)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(209, 260)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resistance Kit"
        '
        'comboLibrary_Cap
        '
        Me.comboLibrary_Cap.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TXT_COMBO_LIB_CAP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.comboLibrary_Cap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboLibrary_Cap.FormattingEnabled = True
        Me.comboLibrary_Cap.Location = New System.Drawing.Point(6, 21)
        Me.comboLibrary_Cap.Name = "comboLibrary_Cap"
        Me.comboLibrary_Cap.Size = New System.Drawing.Size(197, 23)
        Me.comboLibrary_Cap.TabIndex = 2
        Me.comboLibrary_Cap.Text = My.MySettings.Default.TXT_COMBO_LIB_CAP
        '
        'tbLibDetail
        '
        Me.tbLibDetail.BackColor = System.Drawing.Color.White
        Me.tbLibDetail.Location = New System.Drawing.Point(6, 50)
        Me.tbLibDetail.Multiline = True
        Me.tbLibDetail.Name = "tbLibDetail"
        Me.tbLibDetail.ReadOnly = True
        Me.tbLibDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbLibDetail.Size = New System.Drawing.Size(197, 204)
        Me.tbLibDetail.TabIndex = 1
        '
        'comboLibrary
        '
        Me.comboLibrary.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TXT_COMBO_LIB", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.comboLibrary.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboLibrary.FormattingEnabled = True
        Me.comboLibrary.Location = New System.Drawing.Point(6, 21)
        Me.comboLibrary.Name = "comboLibrary"
        Me.comboLibrary.Size = New System.Drawing.Size(197, 23)
        Me.comboLibrary.TabIndex = 0
        Me.comboLibrary.Text = My.MySettings.Default.TXT_COMBO_LIB
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(0, -71)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(203, 47)
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.comboMaxErrorRate_Cap)
        Me.GroupBox2.Controls.Add(Me.comboMaxErrorRate)
        Me.GroupBox2.Controls.Add(Me.Panel_Cap_4)
        Me.GroupBox2.Controls.Add(Me.Panel_Cap_2)
        Me.GroupBox2.Controls.Add(Me.Panel_Cap_3)
        Me.GroupBox2.Controls.Add(Me.Panel_Res_4)
        Me.GroupBox2.Controls.Add(Me.Panel_Res_3)
        Me.GroupBox2.Controls.Add(Me.lblState)
        Me.GroupBox2.Controls.Add(Me.Panel_Res_2)
        Me.GroupBox2.Controls.Add(Me.Panel_Cap_1)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Panel_Res_1)
        Me.GroupBox2.Controls.Add(Me.lblDetail_ErrorRate)
        Me.GroupBox2.Controls.Add(Me.chkMode_SerialParallel)
        Me.GroupBox2.Controls.Add(Me.chkMode_Parallel)
        Me.GroupBox2.Controls.Add(Me.chkMode_Single)
        Me.GroupBox2.Controls.Add(Me.chkMode_Serial)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblDetail_ErrorValue)
        Me.GroupBox2.Controls.Add(Me.lblDetail_Value)
        Me.GroupBox2.Controls.Add(Me.Panel_Bk)
        Me.GroupBox2.Controls.Add(Me.lblValueCaption)
        Me.GroupBox2.Controls.Add(Me.lstResult)
        Me.GroupBox2.Controls.Add(Me.btGo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.tbDesiredValue_Cap)
        Me.GroupBox2.Controls.Add(Me.tbDesiredValue)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(227, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(599, 367)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resistance Calculate"
        '
        'comboMaxErrorRate_Cap
        '
        Me.comboMaxErrorRate_Cap.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TXT_MAX_ERRRATE_CAP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.comboMaxErrorRate_Cap.FormattingEnabled = True
        Me.comboMaxErrorRate_Cap.Items.AddRange(New Object() {"5%", "10%", "20%"})
        Me.comboMaxErrorRate_Cap.Location = New System.Drawing.Point(308, 22)
        Me.comboMaxErrorRate_Cap.Name = "comboMaxErrorRate_Cap"
        Me.comboMaxErrorRate_Cap.Size = New System.Drawing.Size(70, 23)
        Me.comboMaxErrorRate_Cap.TabIndex = 47
        Me.comboMaxErrorRate_Cap.Text = My.MySettings.Default.TXT_MAX_ERRRATE_CAP
        '
        'comboMaxErrorRate
        '
        Me.comboMaxErrorRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TXT_MAX_ERRRATE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.comboMaxErrorRate.FormattingEnabled = True
        Me.comboMaxErrorRate.Items.AddRange(New Object() {"5%", "10%", "20%"})
        Me.comboMaxErrorRate.Location = New System.Drawing.Point(308, 22)
        Me.comboMaxErrorRate.Name = "comboMaxErrorRate"
        Me.comboMaxErrorRate.Size = New System.Drawing.Size(70, 23)
        Me.comboMaxErrorRate.TabIndex = 47
        Me.comboMaxErrorRate.Text = My.MySettings.Default.TXT_MAX_ERRRATE
        '
        'Panel_Cap_4
        '
        Me.Panel_Cap_4.BackgroundImage = CType(resources.GetObject("Panel_Cap_4.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Cap_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Cap_4.Controls.Add(Me.lbl_C3_SandP)
        Me.Panel_Cap_4.Controls.Add(Me.lbl_C2_SandP)
        Me.Panel_Cap_4.Controls.Add(Me.lbl_C1_SandP)
        Me.Panel_Cap_4.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Cap_4.Name = "Panel_Cap_4"
        Me.Panel_Cap_4.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Cap_4.TabIndex = 46
        '
        'lbl_C3_SandP
        '
        Me.lbl_C3_SandP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C3_SandP.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C3_SandP.Location = New System.Drawing.Point(119, 32)
        Me.lbl_C3_SandP.Name = "lbl_C3_SandP"
        Me.lbl_C3_SandP.Size = New System.Drawing.Size(90, 15)
        Me.lbl_C3_SandP.TabIndex = 21
        Me.lbl_C3_SandP.Text = "C3"
        Me.lbl_C3_SandP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_C2_SandP
        '
        Me.lbl_C2_SandP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C2_SandP.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C2_SandP.Location = New System.Drawing.Point(21, 111)
        Me.lbl_C2_SandP.Name = "lbl_C2_SandP"
        Me.lbl_C2_SandP.Size = New System.Drawing.Size(93, 15)
        Me.lbl_C2_SandP.TabIndex = 21
        Me.lbl_C2_SandP.Text = "C2"
        Me.lbl_C2_SandP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_C1_SandP
        '
        Me.lbl_C1_SandP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C1_SandP.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C1_SandP.Location = New System.Drawing.Point(21, 4)
        Me.lbl_C1_SandP.Name = "lbl_C1_SandP"
        Me.lbl_C1_SandP.Size = New System.Drawing.Size(93, 15)
        Me.lbl_C1_SandP.TabIndex = 21
        Me.lbl_C1_SandP.Text = "C1"
        Me.lbl_C1_SandP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Cap_2
        '
        Me.Panel_Cap_2.BackgroundImage = CType(resources.GetObject("Panel_Cap_2.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Cap_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Cap_2.Controls.Add(Me.lbl_C2_Serial)
        Me.Panel_Cap_2.Controls.Add(Me.lbl_C1_Serial)
        Me.Panel_Cap_2.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Cap_2.Name = "Panel_Cap_2"
        Me.Panel_Cap_2.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Cap_2.TabIndex = 46
        '
        'lbl_C2_Serial
        '
        Me.lbl_C2_Serial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C2_Serial.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C2_Serial.Location = New System.Drawing.Point(108, 31)
        Me.lbl_C2_Serial.Name = "lbl_C2_Serial"
        Me.lbl_C2_Serial.Size = New System.Drawing.Size(93, 15)
        Me.lbl_C2_Serial.TabIndex = 21
        Me.lbl_C2_Serial.Text = "C2"
        Me.lbl_C2_Serial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_C1_Serial
        '
        Me.lbl_C1_Serial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C1_Serial.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C1_Serial.Location = New System.Drawing.Point(11, 31)
        Me.lbl_C1_Serial.Name = "lbl_C1_Serial"
        Me.lbl_C1_Serial.Size = New System.Drawing.Size(93, 15)
        Me.lbl_C1_Serial.TabIndex = 21
        Me.lbl_C1_Serial.Text = "C1"
        Me.lbl_C1_Serial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Cap_3
        '
        Me.Panel_Cap_3.BackgroundImage = CType(resources.GetObject("Panel_Cap_3.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Cap_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Cap_3.Controls.Add(Me.lbl_C2_Parallel)
        Me.Panel_Cap_3.Controls.Add(Me.lbl_C1_Parallel)
        Me.Panel_Cap_3.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Cap_3.Name = "Panel_Cap_3"
        Me.Panel_Cap_3.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Cap_3.TabIndex = 46
        '
        'lbl_C2_Parallel
        '
        Me.lbl_C2_Parallel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C2_Parallel.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C2_Parallel.Location = New System.Drawing.Point(59, 109)
        Me.lbl_C2_Parallel.Name = "lbl_C2_Parallel"
        Me.lbl_C2_Parallel.Size = New System.Drawing.Size(93, 15)
        Me.lbl_C2_Parallel.TabIndex = 21
        Me.lbl_C2_Parallel.Text = "C2"
        Me.lbl_C2_Parallel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_C1_Parallel
        '
        Me.lbl_C1_Parallel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C1_Parallel.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C1_Parallel.Location = New System.Drawing.Point(60, 5)
        Me.lbl_C1_Parallel.Name = "lbl_C1_Parallel"
        Me.lbl_C1_Parallel.Size = New System.Drawing.Size(93, 15)
        Me.lbl_C1_Parallel.TabIndex = 21
        Me.lbl_C1_Parallel.Text = "C1"
        Me.lbl_C1_Parallel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Res_4
        '
        Me.Panel_Res_4.BackgroundImage = My.Resources.Image._serialandparallel
        Me.Panel_Res_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Res_4.Controls.Add(Me.lbl_R1_SandP)
        Me.Panel_Res_4.Controls.Add(Me.lbl_R2_SandP)
        Me.Panel_Res_4.Controls.Add(Me.lbl_R3_SandP)
        Me.Panel_Res_4.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Res_4.Name = "Panel_Res_4"
        Me.Panel_Res_4.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Res_4.TabIndex = 46
        '
        'lbl_R1_SandP
        '
        Me.lbl_R1_SandP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_R1_SandP.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R1_SandP.Location = New System.Drawing.Point(14, 7)
        Me.lbl_R1_SandP.Name = "lbl_R1_SandP"
        Me.lbl_R1_SandP.Size = New System.Drawing.Size(99, 15)
        Me.lbl_R1_SandP.TabIndex = 21
        Me.lbl_R1_SandP.Text = "R1"
        Me.lbl_R1_SandP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_R2_SandP
        '
        Me.lbl_R2_SandP.BackColor = System.Drawing.Color.White
        Me.lbl_R2_SandP.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R2_SandP.Location = New System.Drawing.Point(14, 111)
        Me.lbl_R2_SandP.Name = "lbl_R2_SandP"
        Me.lbl_R2_SandP.Size = New System.Drawing.Size(99, 15)
        Me.lbl_R2_SandP.TabIndex = 26
        Me.lbl_R2_SandP.Text = "R2"
        Me.lbl_R2_SandP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_R3_SandP
        '
        Me.lbl_R3_SandP.BackColor = System.Drawing.Color.White
        Me.lbl_R3_SandP.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R3_SandP.Location = New System.Drawing.Point(106, 38)
        Me.lbl_R3_SandP.Name = "lbl_R3_SandP"
        Me.lbl_R3_SandP.Size = New System.Drawing.Size(82, 15)
        Me.lbl_R3_SandP.TabIndex = 27
        Me.lbl_R3_SandP.Text = "R3"
        Me.lbl_R3_SandP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Res_3
        '
        Me.Panel_Res_3.BackgroundImage = My.Resources.Image._parallel
        Me.Panel_Res_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Res_3.Controls.Add(Me.lbl_R1_Parallel)
        Me.Panel_Res_3.Controls.Add(Me.lbl_R2_Parallel)
        Me.Panel_Res_3.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Res_3.Name = "Panel_Res_3"
        Me.Panel_Res_3.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Res_3.TabIndex = 46
        '
        'lbl_R1_Parallel
        '
        Me.lbl_R1_Parallel.BackColor = System.Drawing.Color.White
        Me.lbl_R1_Parallel.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R1_Parallel.Location = New System.Drawing.Point(54, 4)
        Me.lbl_R1_Parallel.Name = "lbl_R1_Parallel"
        Me.lbl_R1_Parallel.Size = New System.Drawing.Size(99, 15)
        Me.lbl_R1_Parallel.TabIndex = 24
        Me.lbl_R1_Parallel.Text = "R1"
        Me.lbl_R1_Parallel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_R2_Parallel
        '
        Me.lbl_R2_Parallel.BackColor = System.Drawing.Color.White
        Me.lbl_R2_Parallel.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R2_Parallel.Location = New System.Drawing.Point(54, 108)
        Me.lbl_R2_Parallel.Name = "lbl_R2_Parallel"
        Me.lbl_R2_Parallel.Size = New System.Drawing.Size(99, 15)
        Me.lbl_R2_Parallel.TabIndex = 25
        Me.lbl_R2_Parallel.Text = "R2"
        Me.lbl_R2_Parallel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblState
        '
        Me.lblState.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblState.Location = New System.Drawing.Point(385, 88)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(206, 12)
        Me.lblState.TabIndex = 31
        '
        'Panel_Res_2
        '
        Me.Panel_Res_2.BackgroundImage = My.Resources.Image._Series
        Me.Panel_Res_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Res_2.Controls.Add(Me.lbl_R1_Serial)
        Me.Panel_Res_2.Controls.Add(Me.lbl_R2_Serial)
        Me.Panel_Res_2.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Res_2.Name = "Panel_Res_2"
        Me.Panel_Res_2.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Res_2.TabIndex = 46
        '
        'lbl_R1_Serial
        '
        Me.lbl_R1_Serial.BackColor = System.Drawing.Color.White
        Me.lbl_R1_Serial.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R1_Serial.Location = New System.Drawing.Point(13, 32)
        Me.lbl_R1_Serial.Name = "lbl_R1_Serial"
        Me.lbl_R1_Serial.Size = New System.Drawing.Size(99, 15)
        Me.lbl_R1_Serial.TabIndex = 22
        Me.lbl_R1_Serial.Text = "R1"
        Me.lbl_R1_Serial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_R2_Serial
        '
        Me.lbl_R2_Serial.BackColor = System.Drawing.Color.White
        Me.lbl_R2_Serial.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R2_Serial.Location = New System.Drawing.Point(106, 32)
        Me.lbl_R2_Serial.Name = "lbl_R2_Serial"
        Me.lbl_R2_Serial.Size = New System.Drawing.Size(82, 15)
        Me.lbl_R2_Serial.TabIndex = 23
        Me.lbl_R2_Serial.Text = "R2"
        Me.lbl_R2_Serial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Cap_1
        '
        Me.Panel_Cap_1.BackgroundImage = CType(resources.GetObject("Panel_Cap_1.BackgroundImage"), System.Drawing.Image)
        Me.Panel_Cap_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel_Cap_1.Controls.Add(Me.lbl_C1_Single)
        Me.Panel_Cap_1.Location = New System.Drawing.Point(384, 125)
        Me.Panel_Cap_1.Name = "Panel_Cap_1"
        Me.Panel_Cap_1.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Cap_1.TabIndex = 46
        '
        'lbl_C1_Single
        '
        Me.lbl_C1_Single.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_C1_Single.ForeColor = System.Drawing.Color.Navy
        Me.lbl_C1_Single.Location = New System.Drawing.Point(57, 30)
        Me.lbl_C1_Single.Name = "lbl_C1_Single"
        Me.lbl_C1_Single.Size = New System.Drawing.Size(99, 15)
        Me.lbl_C1_Single.TabIndex = 21
        Me.lbl_C1_Single.Text = "C1"
        Me.lbl_C1_Single.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(384, 107)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(207, 11)
        Me.ProgressBar1.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.GhostWhite
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(392, 319)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 26)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Error Rate:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Res_1
        '
        Me.Panel_Res_1.BackgroundImage = My.Resources.Image._single
        Me.Panel_Res_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Res_1.Controls.Add(Me.lbl_R1_single)
        Me.Panel_Res_1.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Res_1.Name = "Panel_Res_1"
        Me.Panel_Res_1.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Res_1.TabIndex = 46
        '
        'lbl_R1_single
        '
        Me.lbl_R1_single.BackColor = System.Drawing.Color.White
        Me.lbl_R1_single.ForeColor = System.Drawing.Color.Navy
        Me.lbl_R1_single.Location = New System.Drawing.Point(54, 35)
        Me.lbl_R1_single.Name = "lbl_R1_single"
        Me.lbl_R1_single.Size = New System.Drawing.Size(99, 15)
        Me.lbl_R1_single.TabIndex = 20
        Me.lbl_R1_single.Text = "R1"
        Me.lbl_R1_single.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDetail_ErrorRate
        '
        Me.lblDetail_ErrorRate.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDetail_ErrorRate.Font = New System.Drawing.Font("Times New Roman", 15.0!)
        Me.lblDetail_ErrorRate.ForeColor = System.Drawing.Color.Brown
        Me.lblDetail_ErrorRate.Location = New System.Drawing.Point(468, 320)
        Me.lblDetail_ErrorRate.Name = "lblDetail_ErrorRate"
        Me.lblDetail_ErrorRate.Size = New System.Drawing.Size(116, 24)
        Me.lblDetail_ErrorRate.TabIndex = 28
        Me.lblDetail_ErrorRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMode_SerialParallel
        '
        Me.chkMode_SerialParallel.AutoSize = True
        Me.chkMode_SerialParallel.Checked = My.MySettings.Default.CHK_SERIALANDPARALLEL
        Me.chkMode_SerialParallel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CHK_SERIALANDPARALLEL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkMode_SerialParallel.Location = New System.Drawing.Point(187, 24)
        Me.chkMode_SerialParallel.Name = "chkMode_SerialParallel"
        Me.chkMode_SerialParallel.Size = New System.Drawing.Size(114, 19)
        Me.chkMode_SerialParallel.TabIndex = 5
        Me.chkMode_SerialParallel.Text = "Serial And Parallel"
        Me.chkMode_SerialParallel.UseVisualStyleBackColor = True
        '
        'chkMode_Parallel
        '
        Me.chkMode_Parallel.AutoSize = True
        Me.chkMode_Parallel.Checked = My.MySettings.Default.CHK_PARALLEL
        Me.chkMode_Parallel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMode_Parallel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CHK_PARALLEL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkMode_Parallel.Location = New System.Drawing.Point(127, 24)
        Me.chkMode_Parallel.Name = "chkMode_Parallel"
        Me.chkMode_Parallel.Size = New System.Drawing.Size(61, 19)
        Me.chkMode_Parallel.TabIndex = 4
        Me.chkMode_Parallel.Text = "Parallel"
        Me.chkMode_Parallel.UseVisualStyleBackColor = True
        '
        'chkMode_Single
        '
        Me.chkMode_Single.AutoSize = True
        Me.chkMode_Single.Checked = My.MySettings.Default.CHK_SINGLE
        Me.chkMode_Single.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMode_Single.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CHK_SINGLE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkMode_Single.Location = New System.Drawing.Point(13, 24)
        Me.chkMode_Single.Name = "chkMode_Single"
        Me.chkMode_Single.Size = New System.Drawing.Size(54, 19)
        Me.chkMode_Single.TabIndex = 2
        Me.chkMode_Single.Text = "Single"
        Me.chkMode_Single.UseVisualStyleBackColor = True
        '
        'chkMode_Serial
        '
        Me.chkMode_Serial.AutoSize = True
        Me.chkMode_Serial.Checked = My.MySettings.Default.CHK_SERIAL
        Me.chkMode_Serial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMode_Serial.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CHK_SERIAL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkMode_Serial.Location = New System.Drawing.Point(68, 24)
        Me.chkMode_Serial.Name = "chkMode_Serial"
        Me.chkMode_Serial.Size = New System.Drawing.Size(52, 19)
        Me.chkMode_Serial.TabIndex = 3
        Me.chkMode_Serial.Text = "Serial"
        Me.chkMode_Serial.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.GhostWhite
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(385, 293)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 26)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Error Value:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDetail_ErrorValue
        '
        Me.lblDetail_ErrorValue.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDetail_ErrorValue.Font = New System.Drawing.Font("Times New Roman", 15.0!)
        Me.lblDetail_ErrorValue.ForeColor = System.Drawing.Color.BlueViolet
        Me.lblDetail_ErrorValue.Location = New System.Drawing.Point(468, 294)
        Me.lblDetail_ErrorValue.Name = "lblDetail_ErrorValue"
        Me.lblDetail_ErrorValue.Size = New System.Drawing.Size(116, 24)
        Me.lblDetail_ErrorValue.TabIndex = 6
        Me.lblDetail_ErrorValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDetail_Value
        '
        Me.lblDetail_Value.BackColor = System.Drawing.Color.GhostWhite
        Me.lblDetail_Value.Font = New System.Drawing.Font("Times New Roman", 15.0!)
        Me.lblDetail_Value.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblDetail_Value.Location = New System.Drawing.Point(468, 269)
        Me.lblDetail_Value.Name = "lblDetail_Value"
        Me.lblDetail_Value.Size = New System.Drawing.Size(116, 24)
        Me.lblDetail_Value.TabIndex = 6
        Me.lblDetail_Value.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Bk
        '
        Me.Panel_Bk.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel_Bk.BackgroundImage = My.Resources.Image.bk
        Me.Panel_Bk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Bk.Location = New System.Drawing.Point(384, 124)
        Me.Panel_Bk.Name = "Panel_Bk"
        Me.Panel_Bk.Size = New System.Drawing.Size(207, 129)
        Me.Panel_Bk.TabIndex = 46
        '
        'lblValueCaption
        '
        Me.lblValueCaption.BackColor = System.Drawing.Color.GhostWhite
        Me.lblValueCaption.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.lblValueCaption.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueCaption.Location = New System.Drawing.Point(421, 269)
        Me.lblValueCaption.Name = "lblValueCaption"
        Me.lblValueCaption.Size = New System.Drawing.Size(48, 24)
        Me.lblValueCaption.TabIndex = 6
        Me.lblValueCaption.Text = "Value:"
        Me.lblValueCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstResult
        '
        Me.lstResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2, Me.ColumnHeader4})
        Me.lstResult.FullRowSelect = True
        Me.lstResult.HideSelection = False
        Me.lstResult.Location = New System.Drawing.Point(8, 49)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(370, 307)
        Me.lstResult.TabIndex = 6
        Me.lstResult.UseCompatibleStateImageBehavior = False
        Me.lstResult.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Error Rate"
        Me.ColumnHeader1.Width = 65
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Error Value"
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Value"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Resistance"
        Me.ColumnHeader4.Width = 159
        '
        'btGo
        '
        Me.btGo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.btGo.ForeColor = System.Drawing.Color.Green
        Me.btGo.Location = New System.Drawing.Point(533, 40)
        Me.btGo.Name = "btGo"
        Me.btGo.Size = New System.Drawing.Size(58, 39)
        Me.btGo.TabIndex = 1
        Me.btGo.Text = "Go"
        Me.btGo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(381, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Desired Resistance"
        '
        'tbDesiredValue_Cap
        '
        Me.tbDesiredValue_Cap.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TXT_DESIRED_CAP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbDesiredValue_Cap.Font = New System.Drawing.Font("Times New Roman", 20.0!)
        Me.tbDesiredValue_Cap.Location = New System.Drawing.Point(385, 40)
        Me.tbDesiredValue_Cap.Name = "tbDesiredValue_Cap"
        Me.tbDesiredValue_Cap.Size = New System.Drawing.Size(147, 38)
        Me.tbDesiredValue_Cap.TabIndex = 0
        Me.tbDesiredValue_Cap.Text = My.MySettings.Default.TXT_DESIRED_CAP
        '
        'tbDesiredValue
        '
        Me.tbDesiredValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TXT_DESIREDRESISTANCE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbDesiredValue.Font = New System.Drawing.Font("Times New Roman", 20.0!)
        Me.tbDesiredValue.Location = New System.Drawing.Point(385, 40)
        Me.tbDesiredValue.Name = "tbDesiredValue"
        Me.tbDesiredValue.Size = New System.Drawing.Size(147, 38)
        Me.tbDesiredValue.TabIndex = 0
        Me.tbDesiredValue.Text = My.MySettings.Default.TXT_DESIREDRESISTANCE
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.GhostWhite
        Me.Label4.Location = New System.Drawing.Point(384, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(207, 94)
        Me.Label4.TabIndex = 33
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbResistance)
        Me.GroupBox3.Controls.Add(Me.rbCapacitance)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 72)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(209, 43)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        '
        'rbResistance
        '
        Me.rbResistance.AutoSize = True
        Me.rbResistance.Checked = My.MySettings.Default.CHK_TYPE_RES
        Me.rbResistance.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CHK_TYPE_RES", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbResistance.Location = New System.Drawing.Point(10, 18)
        Me.rbResistance.Name = "rbResistance"
        Me.rbResistance.Size = New System.Drawing.Size(83, 16)
        Me.rbResistance.TabIndex = 6
        Me.rbResistance.TabStop = True
        Me.rbResistance.Text = "Resistance"
        Me.rbResistance.UseVisualStyleBackColor = True
        '
        'rbCapacitance
        '
        Me.rbCapacitance.AutoSize = True
        Me.rbCapacitance.Checked = My.MySettings.Default.CHK_TYPE_CAP
        Me.rbCapacitance.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CHK_TYPE_CAP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbCapacitance.Location = New System.Drawing.Point(109, 18)
        Me.rbCapacitance.Name = "rbCapacitance"
        Me.rbCapacitance.Size = New System.Drawing.Size(89, 16)
        Me.rbCapacitance.TabIndex = 6
        Me.rbCapacitance.Text = "Capacitance"
        Me.rbCapacitance.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Image.RALNOVEX_Logo_266x60___BK
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(12, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(203, 74)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 391)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Res & Cap Calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel_Cap_4.ResumeLayout(False)
        Me.Panel_Cap_2.ResumeLayout(False)
        Me.Panel_Cap_3.ResumeLayout(False)
        Me.Panel_Res_4.ResumeLayout(False)
        Me.Panel_Res_3.ResumeLayout(False)
        Me.Panel_Res_2.ResumeLayout(False)
        Me.Panel_Cap_1.ResumeLayout(False)
        Me.Panel_Res_1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbLibDetail As System.Windows.Forms.TextBox
    Friend WithEvents comboLibrary As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lstResult As System.Windows.Forms.ListView
    Friend WithEvents btGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbDesiredValue As System.Windows.Forms.TextBox
    Friend WithEvents lblValueCaption As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkMode_SerialParallel As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_Parallel As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_Single As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode_Serial As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_R3_SandP As System.Windows.Forms.Label
    Friend WithEvents lbl_R2_SandP As System.Windows.Forms.Label
    Friend WithEvents lbl_R1_SandP As System.Windows.Forms.Label
    Friend WithEvents lbl_R2_Parallel As System.Windows.Forms.Label
    Friend WithEvents lbl_R1_Parallel As System.Windows.Forms.Label
    Friend WithEvents lbl_R2_Serial As System.Windows.Forms.Label
    Friend WithEvents lbl_R1_Serial As System.Windows.Forms.Label
    Friend WithEvents lbl_R1_single As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDetail_ErrorValue As System.Windows.Forms.Label
    Friend WithEvents lblDetail_Value As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDetail_ErrorRate As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbResistance As System.Windows.Forms.RadioButton
    Friend WithEvents rbCapacitance As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents comboLibrary_Cap As System.Windows.Forms.ComboBox
    Friend WithEvents tbDesiredValue_Cap As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Res_1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Res_2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Res_3 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Res_4 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Cap_1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_C1_Single As System.Windows.Forms.Label
    Friend WithEvents Panel_Cap_2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_C1_Serial As System.Windows.Forms.Label
    Friend WithEvents lbl_C2_Serial As System.Windows.Forms.Label
    Friend WithEvents Panel_Cap_3 As System.Windows.Forms.Panel
    Friend WithEvents lbl_C2_Parallel As System.Windows.Forms.Label
    Friend WithEvents lbl_C1_Parallel As System.Windows.Forms.Label
    Friend WithEvents Panel_Cap_4 As System.Windows.Forms.Panel
    Friend WithEvents lbl_C3_SandP As System.Windows.Forms.Label
    Friend WithEvents lbl_C2_SandP As System.Windows.Forms.Label
    Friend WithEvents lbl_C1_SandP As System.Windows.Forms.Label
    Friend WithEvents Panel_Bk As System.Windows.Forms.Panel
    Friend WithEvents comboMaxErrorRate As System.Windows.Forms.ComboBox
    Friend WithEvents comboMaxErrorRate_Cap As System.Windows.Forms.ComboBox

End Class
