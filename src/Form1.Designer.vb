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
        Me.Alt_disp = New System.Windows.Forms.Label()
        Me.Dir_disp = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SPD_disp = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumberColours = New System.Windows.Forms.TextBox()
        Me.minAlt = New System.Windows.Forms.NumericUpDown()
        Me.maxAlt = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GetfromOT_BTN = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.VersionLBL = New System.Windows.Forms.Label()
        Me.PointcontLBL = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.trkWidth = New System.Windows.Forms.TrackBar()
        Me.trackWidthDisplay = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SimpleButton = New System.Windows.Forms.Button()
        Me.TRC = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.secFilter = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.FindBtn = New System.Windows.Forms.Button()
        Me.fwd2 = New System.Windows.Forms.Button()
        Me.Fwd1 = New System.Windows.Forms.Button()
        Me.Back1 = New System.Windows.Forms.Button()
        Me.Back2 = New System.Windows.Forms.Button()
        Me.settingsButton = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Max_alt = New System.Windows.Forms.Label()
        Me.min_alt = New System.Windows.Forms.Label()
        Me.SettingsBox = New System.Windows.Forms.GroupBox()
        Me.warninglbl = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.minAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsBox.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Alt_disp
        '
        Me.Alt_disp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Alt_disp.AutoSize = True
        Me.Alt_disp.BackColor = System.Drawing.Color.SandyBrown
        Me.TableLayoutPanel2.SetColumnSpan(Me.Alt_disp, 2)
        Me.Alt_disp.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alt_disp.Location = New System.Drawing.Point(1, 14)
        Me.Alt_disp.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.Alt_disp.Name = "Alt_disp"
        Me.Alt_disp.Padding = New System.Windows.Forms.Padding(1)
        Me.Alt_disp.Size = New System.Drawing.Size(78, 29)
        Me.Alt_disp.TabIndex = 0
        Me.Alt_disp.Text = "Alt"
        Me.Alt_disp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dir_disp
        '
        Me.Dir_disp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dir_disp.AutoSize = True
        Me.Dir_disp.BackColor = System.Drawing.Color.NavajoWhite
        Me.TableLayoutPanel2.SetColumnSpan(Me.Dir_disp, 2)
        Me.Dir_disp.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dir_disp.Location = New System.Drawing.Point(81, 14)
        Me.Dir_disp.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.Dir_disp.Name = "Dir_disp"
        Me.Dir_disp.Padding = New System.Windows.Forms.Padding(1)
        Me.Dir_disp.Size = New System.Drawing.Size(78, 29)
        Me.Dir_disp.TabIndex = 1
        Me.Dir_disp.Text = "Dir"
        Me.Dir_disp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.NavajoWhite
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Location = New System.Drawing.Point(81, 1)
        Me.Label12.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Dir"
        '
        'SPD_disp
        '
        Me.SPD_disp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SPD_disp.AutoSize = True
        Me.SPD_disp.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TableLayoutPanel2.SetColumnSpan(Me.SPD_disp, 2)
        Me.SPD_disp.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SPD_disp.Location = New System.Drawing.Point(161, 14)
        Me.SPD_disp.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.SPD_disp.Name = "SPD_disp"
        Me.SPD_disp.Padding = New System.Windows.Forms.Padding(1)
        Me.SPD_disp.Size = New System.Drawing.Size(78, 29)
        Me.SPD_disp.TabIndex = 2
        Me.SPD_disp.Text = "Spd"
        Me.SPD_disp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.SandyBrown
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Location = New System.Drawing.Point(1, 1)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Alt"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Location = New System.Drawing.Point(161, 1)
        Me.Label13.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Speed"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ProgressBar1, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label18, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.NumberColours, 4, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.minAlt, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.maxAlt, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label20, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label22, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.GetfromOT_BTN, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.CheckBox1, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.VersionLBL, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.PointcontLBL, 3, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label19, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.trkWidth, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.trackWidthDisplay, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label21, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.SimpleButton, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TRC, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Button3, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Button7, 4, 4)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 22)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 9
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(285, 216)
        Me.TableLayoutPanel4.TabIndex = 28
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.SetColumnSpan(Me.ProgressBar1, 5)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 171)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(279, 18)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 29
        Me.ProgressBar1.Value = 100
        Me.ProgressBar1.Visible = False
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label18, 2)
        Me.Label18.Location = New System.Drawing.Point(146, 53)
        Me.Label18.Margin = New System.Windows.Forms.Padding(1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(138, 20)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "Track Colours"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(147, 76)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 20)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Colours"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumberColours
        '
        Me.NumberColours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumberColours.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "colours", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumberColours.Location = New System.Drawing.Point(248, 77)
        Me.NumberColours.Name = "NumberColours"
        Me.NumberColours.Size = New System.Drawing.Size(34, 20)
        Me.NumberColours.TabIndex = 33
        Me.NumberColours.Text = My.MySettings.Default.colours
        Me.NumberColours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'minAlt
        '
        Me.minAlt.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "minalt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.minAlt.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.minAlt.InterceptArrowKeys = False
        Me.minAlt.Location = New System.Drawing.Point(3, 77)
        Me.minAlt.Maximum = New Decimal(New Integer() {40000, 0, 0, 0})
        Me.minAlt.Name = "minAlt"
        Me.minAlt.Size = New System.Drawing.Size(94, 20)
        Me.minAlt.TabIndex = 42
        Me.minAlt.Value = My.MySettings.Default.minalt
        '
        'maxAlt
        '
        Me.maxAlt.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "maxalt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.maxAlt.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.maxAlt.Location = New System.Drawing.Point(3, 101)
        Me.maxAlt.Maximum = New Decimal(New Integer() {40000, 0, 0, 0})
        Me.maxAlt.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.maxAlt.Name = "maxAlt"
        Me.maxAlt.Size = New System.Drawing.Size(94, 20)
        Me.maxAlt.TabIndex = 44
        Me.maxAlt.Value = My.MySettings.Default.maxalt
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(102, 76)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 20)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Min"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(102, 100)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 18)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Max"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GetfromOT_BTN
        '
        Me.GetfromOT_BTN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.SetColumnSpan(Me.GetfromOT_BTN, 2)
        Me.GetfromOT_BTN.Location = New System.Drawing.Point(1, 121)
        Me.GetfromOT_BTN.Margin = New System.Windows.Forms.Padding(1)
        Me.GetfromOT_BTN.Name = "GetfromOT_BTN"
        Me.GetfromOT_BTN.Size = New System.Drawing.Size(138, 22)
        Me.GetfromOT_BTN.TabIndex = 30
        Me.GetfromOT_BTN.Text = "Set from oziTarget"
        Me.GetfromOT_BTN.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Checked = My.MySettings.Default.autoscale
        Me.TableLayoutPanel4.SetColumnSpan(Me.CheckBox1, 2)
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "autoscale", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox1.Location = New System.Drawing.Point(2, 146)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.CheckBox1.Size = New System.Drawing.Size(136, 20)
        Me.CheckBox1.TabIndex = 41
        Me.CheckBox1.Text = "Auto Scale"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'VersionLBL
        '
        Me.VersionLBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VersionLBL.AutoSize = True
        Me.VersionLBL.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TableLayoutPanel4.SetColumnSpan(Me.VersionLBL, 3)
        Me.VersionLBL.Location = New System.Drawing.Point(3, 192)
        Me.VersionLBL.Name = "VersionLBL"
        Me.VersionLBL.Size = New System.Drawing.Size(139, 24)
        Me.VersionLBL.TabIndex = 30
        Me.VersionLBL.Text = "Version x.x.x.x"
        Me.VersionLBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PointcontLBL
        '
        Me.PointcontLBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PointcontLBL.AutoSize = True
        Me.PointcontLBL.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TableLayoutPanel4.SetColumnSpan(Me.PointcontLBL, 2)
        Me.PointcontLBL.Location = New System.Drawing.Point(148, 192)
        Me.PointcontLBL.Name = "PointcontLBL"
        Me.PointcontLBL.Size = New System.Drawing.Size(134, 24)
        Me.PointcontLBL.TabIndex = 46
        Me.PointcontLBL.Text = "Points"
        Me.PointcontLBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PointcontLBL.Visible = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label19, 2)
        Me.Label19.Location = New System.Drawing.Point(1, 53)
        Me.Label19.Margin = New System.Windows.Forms.Padding(1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(138, 20)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Track Scale"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label16, 2)
        Me.Label16.Location = New System.Drawing.Point(1, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(138, 20)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Track width"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkWidth
        '
        Me.trkWidth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "trkWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.trkWidth.LargeChange = 1
        Me.trkWidth.Location = New System.Drawing.Point(3, 25)
        Me.trkWidth.Maximum = 13
        Me.trkWidth.Minimum = 1
        Me.trkWidth.Name = "trkWidth"
        Me.trkWidth.Size = New System.Drawing.Size(94, 24)
        Me.trkWidth.TabIndex = 29
        Me.trkWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkWidth.Value = My.MySettings.Default.trkWidth
        '
        'trackWidthDisplay
        '
        Me.trackWidthDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trackWidthDisplay.AutoSize = True
        Me.trackWidthDisplay.Location = New System.Drawing.Point(102, 24)
        Me.trackWidthDisplay.Margin = New System.Windows.Forms.Padding(2)
        Me.trackWidthDisplay.Name = "trackWidthDisplay"
        Me.trackWidthDisplay.Size = New System.Drawing.Size(36, 26)
        Me.trackWidthDisplay.TabIndex = 30
        Me.trackWidthDisplay.Text = "?"
        Me.trackWidthDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label21, 2)
        Me.Label21.Location = New System.Drawing.Point(146, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(138, 20)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Redraw Track"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SimpleButton
        '
        Me.SimpleButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton.Location = New System.Drawing.Point(146, 23)
        Me.SimpleButton.Margin = New System.Windows.Forms.Padding(1)
        Me.SimpleButton.Name = "SimpleButton"
        Me.SimpleButton.Size = New System.Drawing.Size(98, 28)
        Me.SimpleButton.TabIndex = 15
        Me.SimpleButton.Text = "Draw simple"
        Me.SimpleButton.UseVisualStyleBackColor = True
        '
        'TRC
        '
        Me.TRC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TRC.AutoSize = True
        Me.TRC.BackColor = System.Drawing.Color.Blue
        Me.TRC.ForeColor = System.Drawing.Color.Blue
        Me.TRC.Location = New System.Drawing.Point(247, 24)
        Me.TRC.Margin = New System.Windows.Forms.Padding(2)
        Me.TRC.Name = "TRC"
        Me.TRC.Size = New System.Drawing.Size(36, 26)
        Me.TRC.TabIndex = 10
        Me.TRC.Text = "TRC"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(146, 99)
        Me.Button3.Margin = New System.Windows.Forms.Padding(1)
        Me.Button3.Name = "Button3"
        Me.TableLayoutPanel4.SetRowSpan(Me.Button3, 2)
        Me.Button3.Size = New System.Drawing.Size(98, 44)
        Me.Button3.TabIndex = 28
        Me.Button3.Text = "Draw Colour"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackgroundImage = My.Resources.Resources.hwz4
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button7.Location = New System.Drawing.Point(246, 99)
        Me.Button7.Margin = New System.Windows.Forms.Padding(1)
        Me.Button7.Name = "Button7"
        Me.TableLayoutPanel4.SetRowSpan(Me.Button7, 2)
        Me.Button7.Size = New System.Drawing.Size(38, 44)
        Me.Button7.TabIndex = 29
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(21, 385)
        Me.Label17.Margin = New System.Windows.Forms.Padding(1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 15)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Track Filter"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Visible = False
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 410)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Filter (sec)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Visible = False
        '
        'secFilter
        '
        Me.secFilter.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Filter", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.secFilter.Location = New System.Drawing.Point(121, 385)
        Me.secFilter.Margin = New System.Windows.Forms.Padding(1)
        Me.secFilter.Name = "secFilter"
        Me.secFilter.Size = New System.Drawing.Size(38, 20)
        Me.secFilter.TabIndex = 4
        Me.secFilter.Text = My.MySettings.Default.Filter
        Me.secFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.secFilter.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.SPD_disp, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Dir_disp, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Alt_disp, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.FindBtn, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.fwd2, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Fwd1, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Back1, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Back2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.settingsButton, 0, 2)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.MaximumSize = New System.Drawing.Size(380, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(300, 80)
        Me.TableLayoutPanel2.TabIndex = 26
        '
        'FindBtn
        '
        Me.FindBtn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FindBtn.BackColor = System.Drawing.Color.LightSteelBlue
        Me.FindBtn.FlatAppearance.BorderSize = 0
        Me.FindBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindBtn.Image = My.Resources.Resources._Select
        Me.FindBtn.Location = New System.Drawing.Point(241, 1)
        Me.FindBtn.Margin = New System.Windows.Forms.Padding(1)
        Me.FindBtn.Name = "FindBtn"
        Me.TableLayoutPanel2.SetRowSpan(Me.FindBtn, 3)
        Me.FindBtn.Size = New System.Drawing.Size(58, 78)
        Me.FindBtn.TabIndex = 16
        Me.FindBtn.UseVisualStyleBackColor = False
        '
        'fwd2
        '
        Me.fwd2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fwd2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.fwd2.BackgroundImage = My.Resources.Resources.arrow_right_wpt1
        Me.fwd2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fwd2.FlatAppearance.BorderSize = 0
        Me.fwd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fwd2.Location = New System.Drawing.Point(201, 45)
        Me.fwd2.Margin = New System.Windows.Forms.Padding(1)
        Me.fwd2.Name = "fwd2"
        Me.fwd2.Size = New System.Drawing.Size(38, 34)
        Me.fwd2.TabIndex = 23
        Me.fwd2.UseVisualStyleBackColor = False
        '
        'Fwd1
        '
        Me.Fwd1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fwd1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Fwd1.BackgroundImage = My.Resources.Resources.arrow_right_wpt2
        Me.Fwd1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Fwd1.FlatAppearance.BorderSize = 0
        Me.Fwd1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Fwd1.Location = New System.Drawing.Point(161, 45)
        Me.Fwd1.Margin = New System.Windows.Forms.Padding(1)
        Me.Fwd1.Name = "Fwd1"
        Me.Fwd1.Size = New System.Drawing.Size(38, 34)
        Me.Fwd1.TabIndex = 22
        Me.Fwd1.UseVisualStyleBackColor = False
        '
        'Back1
        '
        Me.Back1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Back1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Back1.BackgroundImage = My.Resources.Resources.arrow_left_wpt2
        Me.Back1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Back1.FlatAppearance.BorderSize = 0
        Me.Back1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Back1.Location = New System.Drawing.Point(121, 45)
        Me.Back1.Margin = New System.Windows.Forms.Padding(1)
        Me.Back1.Name = "Back1"
        Me.Back1.Size = New System.Drawing.Size(38, 34)
        Me.Back1.TabIndex = 21
        Me.Back1.UseVisualStyleBackColor = False
        '
        'Back2
        '
        Me.Back2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Back2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Back2.BackgroundImage = My.Resources.Resources.arrow_left_wpt1
        Me.Back2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Back2.FlatAppearance.BorderSize = 0
        Me.Back2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Back2.Location = New System.Drawing.Point(81, 45)
        Me.Back2.Margin = New System.Windows.Forms.Padding(1)
        Me.Back2.Name = "Back2"
        Me.Back2.Size = New System.Drawing.Size(38, 34)
        Me.Back2.TabIndex = 20
        Me.Back2.UseVisualStyleBackColor = False
        '
        'settingsButton
        '
        Me.settingsButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.settingsButton.BackColor = System.Drawing.Color.LightSteelBlue
        Me.settingsButton.BackgroundImage = My.Resources.Resources.Settings
        Me.settingsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TableLayoutPanel2.SetColumnSpan(Me.settingsButton, 2)
        Me.settingsButton.FlatAppearance.BorderSize = 0
        Me.settingsButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.settingsButton.Location = New System.Drawing.Point(1, 45)
        Me.settingsButton.Margin = New System.Windows.Forms.Padding(1)
        Me.settingsButton.Name = "settingsButton"
        Me.settingsButton.Size = New System.Drawing.Size(78, 34)
        Me.settingsButton.TabIndex = 30
        Me.settingsButton.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(570, 385)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 22)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Draw track"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(570, 413)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Get data"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.Location = New System.Drawing.Point(306, 0)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.RowHeadersWidth = 82
        Me.DGV1.Size = New System.Drawing.Size(174, 351)
        Me.DGV1.TabIndex = 5
        Me.DGV1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(570, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(570, 275)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Label5"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(570, 298)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Label6"
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(570, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Label7"
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(570, 229)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(570, 356)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(38, 23)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Filter track"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(570, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Label9"
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(570, 183)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(570, 206)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Label11"
        Me.Label11.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(570, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(570, 252)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'Max_alt
        '
        Me.Max_alt.AutoSize = True
        Me.Max_alt.Location = New System.Drawing.Point(570, 114)
        Me.Max_alt.Name = "Max_alt"
        Me.Max_alt.Size = New System.Drawing.Size(41, 13)
        Me.Max_alt.TabIndex = 26
        Me.Max_alt.Text = "Max alt"
        Me.Max_alt.Visible = False
        '
        'min_alt
        '
        Me.min_alt.AutoSize = True
        Me.min_alt.Location = New System.Drawing.Point(570, 91)
        Me.min_alt.Name = "min_alt"
        Me.min_alt.Size = New System.Drawing.Size(38, 13)
        Me.min_alt.TabIndex = 27
        Me.min_alt.Text = "Min alt"
        Me.min_alt.Visible = False
        '
        'SettingsBox
        '
        Me.SettingsBox.AutoSize = True
        Me.SettingsBox.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SettingsBox.Controls.Add(Me.TableLayoutPanel4)
        Me.SettingsBox.Location = New System.Drawing.Point(3, 83)
        Me.SettingsBox.Name = "SettingsBox"
        Me.SettingsBox.Padding = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.SettingsBox.Size = New System.Drawing.Size(294, 252)
        Me.SettingsBox.TabIndex = 28
        Me.SettingsBox.TabStop = False
        Me.SettingsBox.Text = "Settings"
        Me.SettingsBox.Visible = False
        '
        'warninglbl
        '
        Me.warninglbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.warninglbl.AutoSize = True
        Me.warninglbl.BackColor = System.Drawing.SystemColors.ControlLight
        Me.warninglbl.Location = New System.Drawing.Point(3, 338)
        Me.warninglbl.Name = "warninglbl"
        Me.warninglbl.Size = New System.Drawing.Size(294, 13)
        Me.warninglbl.TabIndex = 31
        Me.warninglbl.Text = "oziTarget Version 1.5.1.16 or greater required"
        Me.warninglbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.warninglbl.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.TableLayoutPanel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.SettingsBox)
        Me.FlowLayoutPanel1.Controls.Add(Me.warninglbl)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(300, 351)
        Me.FlowLayoutPanel1.TabIndex = 32
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(752, 510)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.min_alt)
        Me.Controls.Add(Me.Max_alt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.secFilter)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "location", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = My.MySettings.Default.location
        Me.Name = "Form1"
        Me.Text = "History"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.minAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.maxAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsBox.ResumeLayout(False)
        Me.SettingsBox.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Alt_disp As System.Windows.Forms.Label
    Friend WithEvents Dir_disp As System.Windows.Forms.Label
    Friend WithEvents SPD_disp As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents secFilter As System.Windows.Forms.TextBox
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents FindBtn As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Back2 As System.Windows.Forms.Button
    Friend WithEvents Back1 As System.Windows.Forms.Button
    Friend WithEvents Fwd1 As System.Windows.Forms.Button
    Friend WithEvents fwd2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Max_alt As System.Windows.Forms.Label
    Friend WithEvents min_alt As System.Windows.Forms.Label
    Friend WithEvents trkWidth As System.Windows.Forms.TrackBar
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents trackWidthDisplay As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NumberColours As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents settingsButton As System.Windows.Forms.Button
    Friend WithEvents SettingsBox As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents VersionLBL As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents minAlt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents maxAlt As System.Windows.Forms.NumericUpDown
    Friend WithEvents SimpleButton As System.Windows.Forms.Button
    Friend WithEvents TRC As System.Windows.Forms.Label
    Friend WithEvents GetfromOT_BTN As System.Windows.Forms.Button
    Friend WithEvents warninglbl As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents PointcontLBL As Label
End Class
