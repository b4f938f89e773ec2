<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnBox_6 = New System.Windows.Forms.Button()
        Me.btnBox_5 = New System.Windows.Forms.Button()
        Me.btnBox_4 = New System.Windows.Forms.Button()
        Me.btnBox_3 = New System.Windows.Forms.Button()
        Me.btnBox_2 = New System.Windows.Forms.Button()
        Me.btnBox_1 = New System.Windows.Forms.Button()
        Me.lbl_inv_ID_6 = New System.Windows.Forms.Label()
        Me.lbl_inv_ID_5 = New System.Windows.Forms.Label()
        Me.lbl_inv_ID_4 = New System.Windows.Forms.Label()
        Me.lbl_inv_ID_3 = New System.Windows.Forms.Label()
        Me.lbl_inv_ID_2 = New System.Windows.Forms.Label()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnRecall = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lbl_2 = New System.Windows.Forms.Label()
        Me.lbl_tbl_2 = New System.Windows.Forms.Label()
        Me.lbl_inv_2 = New System.Windows.Forms.Label()
        Me.lbl_3 = New System.Windows.Forms.Label()
        Me.lbl_timer_3 = New System.Windows.Forms.Label()
        Me.lbl_tbl_3 = New System.Windows.Forms.Label()
        Me.lbl_inv_3 = New System.Windows.Forms.Label()
        Me.lbl_4 = New System.Windows.Forms.Label()
        Me.lbl_timer_4 = New System.Windows.Forms.Label()
        Me.lbl_tbl_4 = New System.Windows.Forms.Label()
        Me.lbl_inv_4 = New System.Windows.Forms.Label()
        Me.lbl_inv_ID_1 = New System.Windows.Forms.Label()
        Me.lbl_1 = New System.Windows.Forms.Label()
        Me.lbl_timer_1 = New System.Windows.Forms.Label()
        Me.lbl_tbl_1 = New System.Windows.Forms.Label()
        Me.lbl_inv_1 = New System.Windows.Forms.Label()
        Me.lbl_6 = New System.Windows.Forms.Label()
        Me.lbl_timer_6 = New System.Windows.Forms.Label()
        Me.lbl_tbl_6 = New System.Windows.Forms.Label()
        Me.lbl_inv_6 = New System.Windows.Forms.Label()
        Me.lbl_5 = New System.Windows.Forms.Label()
        Me.lbl_timer_5 = New System.Windows.Forms.Label()
        Me.lbl_tbl_5 = New System.Windows.Forms.Label()
        Me.lbl_inv_5 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.pct_1 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pct_2 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_timer_2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pct_3 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pct_4 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.pct_5 = New System.Windows.Forms.PictureBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.pct_6 = New System.Windows.Forms.PictureBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.pct_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pct_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pct_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.pct_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.pct_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.pct_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnEnd)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.btnBox_6)
        Me.Panel3.Controls.Add(Me.btnBox_5)
        Me.Panel3.Controls.Add(Me.btnBox_4)
        Me.Panel3.Controls.Add(Me.btnBox_3)
        Me.Panel3.Controls.Add(Me.btnBox_2)
        Me.Panel3.Controls.Add(Me.btnBox_1)
        Me.Panel3.Controls.Add(Me.lbl_inv_ID_6)
        Me.Panel3.Controls.Add(Me.lbl_inv_ID_5)
        Me.Panel3.Controls.Add(Me.lbl_inv_ID_4)
        Me.Panel3.Controls.Add(Me.lbl_inv_ID_3)
        Me.Panel3.Controls.Add(Me.lbl_inv_ID_2)
        Me.Panel3.Controls.Add(Me.btnSettings)
        Me.Panel3.Controls.Add(Me.btnRecall)
        Me.Panel3.Controls.Add(Me.btnRefresh)
        Me.Panel3.Controls.Add(Me.btnDelete)
        Me.Panel3.Location = New System.Drawing.Point(0, 696)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1400, 186)
        Me.Panel3.TabIndex = 23
        '
        'btnEnd
        '
        Me.btnEnd.BackColor = System.Drawing.Color.White
        Me.btnEnd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEnd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnEnd.FlatAppearance.BorderSize = 0
        Me.btnEnd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnEnd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnd.ForeColor = System.Drawing.Color.Black
        Me.btnEnd.Location = New System.Drawing.Point(6, 6)
        Me.btnEnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(59, 58)
        Me.btnEnd.TabIndex = 833
        Me.btnEnd.Text = "&Exit"
        Me.btnEnd.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(82, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 40)
        Me.Label4.TabIndex = 832
        Me.Label4.Text = "Select " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "box:"
        '
        'btnBox_6
        '
        Me.btnBox_6.BackColor = System.Drawing.Color.Transparent
        Me.btnBox_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBox_6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBox_6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBox_6.ForeColor = System.Drawing.Color.Transparent
        Me.btnBox_6.Location = New System.Drawing.Point(401, 7)
        Me.btnBox_6.Name = "btnBox_6"
        Me.btnBox_6.Size = New System.Drawing.Size(46, 58)
        Me.btnBox_6.TabIndex = 831
        Me.btnBox_6.Text = "6"
        Me.btnBox_6.UseVisualStyleBackColor = False
        '
        'btnBox_5
        '
        Me.btnBox_5.BackColor = System.Drawing.Color.Transparent
        Me.btnBox_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBox_5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBox_5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBox_5.ForeColor = System.Drawing.Color.Transparent
        Me.btnBox_5.Location = New System.Drawing.Point(349, 7)
        Me.btnBox_5.Name = "btnBox_5"
        Me.btnBox_5.Size = New System.Drawing.Size(46, 58)
        Me.btnBox_5.TabIndex = 830
        Me.btnBox_5.Text = "5"
        Me.btnBox_5.UseVisualStyleBackColor = False
        '
        'btnBox_4
        '
        Me.btnBox_4.BackColor = System.Drawing.Color.Transparent
        Me.btnBox_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBox_4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBox_4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBox_4.ForeColor = System.Drawing.Color.Transparent
        Me.btnBox_4.Location = New System.Drawing.Point(297, 7)
        Me.btnBox_4.Name = "btnBox_4"
        Me.btnBox_4.Size = New System.Drawing.Size(46, 58)
        Me.btnBox_4.TabIndex = 829
        Me.btnBox_4.Text = "4"
        Me.btnBox_4.UseVisualStyleBackColor = False
        '
        'btnBox_3
        '
        Me.btnBox_3.BackColor = System.Drawing.Color.Transparent
        Me.btnBox_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBox_3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBox_3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBox_3.ForeColor = System.Drawing.Color.Transparent
        Me.btnBox_3.Location = New System.Drawing.Point(245, 7)
        Me.btnBox_3.Name = "btnBox_3"
        Me.btnBox_3.Size = New System.Drawing.Size(46, 58)
        Me.btnBox_3.TabIndex = 828
        Me.btnBox_3.Text = "3"
        Me.btnBox_3.UseVisualStyleBackColor = False
        '
        'btnBox_2
        '
        Me.btnBox_2.BackColor = System.Drawing.Color.Transparent
        Me.btnBox_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBox_2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBox_2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBox_2.ForeColor = System.Drawing.Color.Transparent
        Me.btnBox_2.Location = New System.Drawing.Point(193, 7)
        Me.btnBox_2.Name = "btnBox_2"
        Me.btnBox_2.Size = New System.Drawing.Size(46, 58)
        Me.btnBox_2.TabIndex = 827
        Me.btnBox_2.Text = "2"
        Me.btnBox_2.UseVisualStyleBackColor = False
        '
        'btnBox_1
        '
        Me.btnBox_1.BackColor = System.Drawing.Color.Transparent
        Me.btnBox_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnBox_1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnBox_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBox_1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBox_1.ForeColor = System.Drawing.Color.Transparent
        Me.btnBox_1.Location = New System.Drawing.Point(141, 7)
        Me.btnBox_1.Name = "btnBox_1"
        Me.btnBox_1.Size = New System.Drawing.Size(46, 58)
        Me.btnBox_1.TabIndex = 826
        Me.btnBox_1.Text = "1"
        Me.btnBox_1.UseVisualStyleBackColor = False
        '
        'lbl_inv_ID_6
        '
        Me.lbl_inv_ID_6.AutoSize = True
        Me.lbl_inv_ID_6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_ID_6.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_ID_6.Location = New System.Drawing.Point(235, 44)
        Me.lbl_inv_ID_6.Name = "lbl_inv_ID_6"
        Me.lbl_inv_ID_6.Size = New System.Drawing.Size(0, 21)
        Me.lbl_inv_ID_6.TabIndex = 7
        Me.lbl_inv_ID_6.Visible = False
        '
        'lbl_inv_ID_5
        '
        Me.lbl_inv_ID_5.AutoSize = True
        Me.lbl_inv_ID_5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_ID_5.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_ID_5.Location = New System.Drawing.Point(187, 44)
        Me.lbl_inv_ID_5.Name = "lbl_inv_ID_5"
        Me.lbl_inv_ID_5.Size = New System.Drawing.Size(0, 21)
        Me.lbl_inv_ID_5.TabIndex = 6
        Me.lbl_inv_ID_5.Visible = False
        '
        'lbl_inv_ID_4
        '
        Me.lbl_inv_ID_4.AutoSize = True
        Me.lbl_inv_ID_4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_ID_4.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_ID_4.Location = New System.Drawing.Point(135, 44)
        Me.lbl_inv_ID_4.Name = "lbl_inv_ID_4"
        Me.lbl_inv_ID_4.Size = New System.Drawing.Size(0, 21)
        Me.lbl_inv_ID_4.TabIndex = 7
        Me.lbl_inv_ID_4.Visible = False
        '
        'lbl_inv_ID_3
        '
        Me.lbl_inv_ID_3.AutoSize = True
        Me.lbl_inv_ID_3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_ID_3.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_ID_3.Location = New System.Drawing.Point(235, 44)
        Me.lbl_inv_ID_3.Name = "lbl_inv_ID_3"
        Me.lbl_inv_ID_3.Size = New System.Drawing.Size(0, 21)
        Me.lbl_inv_ID_3.TabIndex = 6
        Me.lbl_inv_ID_3.Visible = False
        '
        'lbl_inv_ID_2
        '
        Me.lbl_inv_ID_2.AutoSize = True
        Me.lbl_inv_ID_2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_ID_2.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_ID_2.Location = New System.Drawing.Point(183, 44)
        Me.lbl_inv_ID_2.Name = "lbl_inv_ID_2"
        Me.lbl_inv_ID_2.Size = New System.Drawing.Size(0, 21)
        Me.lbl_inv_ID_2.TabIndex = 5
        Me.lbl_inv_ID_2.Visible = False
        '
        'btnSettings
        '
        Me.btnSettings.BackColor = System.Drawing.Color.White
        Me.btnSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSettings.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSettings.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSettings.ForeColor = System.Drawing.Color.Black
        Me.btnSettings.Location = New System.Drawing.Point(1266, 8)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(96, 58)
        Me.btnSettings.TabIndex = 755
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'btnRecall
        '
        Me.btnRecall.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.btnRecall.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRecall.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRecall.FlatAppearance.BorderSize = 0
        Me.btnRecall.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnRecall.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnRecall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecall.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecall.ForeColor = System.Drawing.Color.White
        Me.btnRecall.Location = New System.Drawing.Point(1067, 8)
        Me.btnRecall.Name = "btnRecall"
        Me.btnRecall.Size = New System.Drawing.Size(120, 58)
        Me.btnRecall.TabIndex = 754
        Me.btnRecall.Text = "Recall"
        Me.btnRecall.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.White
        Me.btnRefresh.Location = New System.Drawing.Point(1193, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(67, 58)
        Me.btnRefresh.TabIndex = 20
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDelete.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDelete.FlatAppearance.BorderSize = 0
        Me.btnDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Transparent
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(454, 6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(131, 58)
        Me.btnDelete.TabIndex = 18
        Me.btnDelete.Text = "DELETE"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'lbl_2
        '
        Me.lbl_2.AutoSize = True
        Me.lbl_2.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lbl_2.ForeColor = System.Drawing.Color.White
        Me.lbl_2.Location = New System.Drawing.Point(-1, 15)
        Me.lbl_2.Name = "lbl_2"
        Me.lbl_2.Size = New System.Drawing.Size(41, 21)
        Me.lbl_2.TabIndex = 4
        Me.lbl_2.Text = "CYO"
        '
        'lbl_tbl_2
        '
        Me.lbl_tbl_2.AutoSize = True
        Me.lbl_tbl_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lbl_tbl_2.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_tbl_2.Location = New System.Drawing.Point(105, 9)
        Me.lbl_tbl_2.Name = "lbl_tbl_2"
        Me.lbl_tbl_2.Size = New System.Drawing.Size(40, 18)
        Me.lbl_tbl_2.TabIndex = 1
        Me.lbl_tbl_2.Text = "Jonah"
        '
        'lbl_inv_2
        '
        Me.lbl_inv_2.AutoSize = True
        Me.lbl_inv_2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_2.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_2.Location = New System.Drawing.Point(151, -3)
        Me.lbl_inv_2.Name = "lbl_inv_2"
        Me.lbl_inv_2.Size = New System.Drawing.Size(70, 21)
        Me.lbl_inv_2.TabIndex = 0
        Me.lbl_inv_2.Text = "INV: 123"
        '
        'lbl_3
        '
        Me.lbl_3.AutoSize = True
        Me.lbl_3.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lbl_3.ForeColor = System.Drawing.Color.White
        Me.lbl_3.Location = New System.Drawing.Point(-1, 15)
        Me.lbl_3.Name = "lbl_3"
        Me.lbl_3.Size = New System.Drawing.Size(41, 21)
        Me.lbl_3.TabIndex = 5
        Me.lbl_3.Text = "CYO"
        '
        'lbl_timer_3
        '
        Me.lbl_timer_3.AutoSize = True
        Me.lbl_timer_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_timer_3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timer_3.ForeColor = System.Drawing.Color.White
        Me.lbl_timer_3.Location = New System.Drawing.Point(107, 34)
        Me.lbl_timer_3.Name = "lbl_timer_3"
        Me.lbl_timer_3.Size = New System.Drawing.Size(44, 20)
        Me.lbl_timer_3.TabIndex = 4
        Me.lbl_timer_3.Text = "12:12"
        '
        'lbl_tbl_3
        '
        Me.lbl_tbl_3.AutoSize = True
        Me.lbl_tbl_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lbl_tbl_3.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_tbl_3.Location = New System.Drawing.Point(105, 9)
        Me.lbl_tbl_3.Name = "lbl_tbl_3"
        Me.lbl_tbl_3.Size = New System.Drawing.Size(40, 18)
        Me.lbl_tbl_3.TabIndex = 1
        Me.lbl_tbl_3.Text = "Jonah"
        '
        'lbl_inv_3
        '
        Me.lbl_inv_3.AutoSize = True
        Me.lbl_inv_3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_3.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_3.Location = New System.Drawing.Point(151, -3)
        Me.lbl_inv_3.Name = "lbl_inv_3"
        Me.lbl_inv_3.Size = New System.Drawing.Size(70, 21)
        Me.lbl_inv_3.TabIndex = 0
        Me.lbl_inv_3.Text = "INV: 123"
        '
        'lbl_4
        '
        Me.lbl_4.AutoSize = True
        Me.lbl_4.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lbl_4.ForeColor = System.Drawing.Color.White
        Me.lbl_4.Location = New System.Drawing.Point(-1, 15)
        Me.lbl_4.Name = "lbl_4"
        Me.lbl_4.Size = New System.Drawing.Size(41, 21)
        Me.lbl_4.TabIndex = 6
        Me.lbl_4.Text = "CYO"
        '
        'lbl_timer_4
        '
        Me.lbl_timer_4.AutoSize = True
        Me.lbl_timer_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_timer_4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timer_4.ForeColor = System.Drawing.Color.White
        Me.lbl_timer_4.Location = New System.Drawing.Point(107, 34)
        Me.lbl_timer_4.Name = "lbl_timer_4"
        Me.lbl_timer_4.Size = New System.Drawing.Size(44, 20)
        Me.lbl_timer_4.TabIndex = 4
        Me.lbl_timer_4.Text = "12:12"
        '
        'lbl_tbl_4
        '
        Me.lbl_tbl_4.AutoSize = True
        Me.lbl_tbl_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lbl_tbl_4.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_tbl_4.Location = New System.Drawing.Point(105, 9)
        Me.lbl_tbl_4.Name = "lbl_tbl_4"
        Me.lbl_tbl_4.Size = New System.Drawing.Size(40, 18)
        Me.lbl_tbl_4.TabIndex = 1
        Me.lbl_tbl_4.Text = "Jonah"
        '
        'lbl_inv_4
        '
        Me.lbl_inv_4.AutoSize = True
        Me.lbl_inv_4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_4.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_4.Location = New System.Drawing.Point(151, -3)
        Me.lbl_inv_4.Name = "lbl_inv_4"
        Me.lbl_inv_4.Size = New System.Drawing.Size(70, 21)
        Me.lbl_inv_4.TabIndex = 0
        Me.lbl_inv_4.Text = "INV: 123"
        '
        'lbl_inv_ID_1
        '
        Me.lbl_inv_ID_1.AutoSize = True
        Me.lbl_inv_ID_1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_ID_1.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_ID_1.Location = New System.Drawing.Point(175, 35)
        Me.lbl_inv_ID_1.Name = "lbl_inv_ID_1"
        Me.lbl_inv_ID_1.Size = New System.Drawing.Size(0, 21)
        Me.lbl_inv_ID_1.TabIndex = 4
        Me.lbl_inv_ID_1.Visible = False
        '
        'lbl_1
        '
        Me.lbl_1.AutoSize = True
        Me.lbl_1.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lbl_1.ForeColor = System.Drawing.Color.White
        Me.lbl_1.Location = New System.Drawing.Point(-1, 15)
        Me.lbl_1.Name = "lbl_1"
        Me.lbl_1.Size = New System.Drawing.Size(89, 21)
        Me.lbl_1.TabIndex = 3
        Me.lbl_1.Text = "CYO WRAP"
        '
        'lbl_timer_1
        '
        Me.lbl_timer_1.AutoSize = True
        Me.lbl_timer_1.BackColor = System.Drawing.Color.Red
        Me.lbl_timer_1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timer_1.ForeColor = System.Drawing.Color.White
        Me.lbl_timer_1.Location = New System.Drawing.Point(107, 34)
        Me.lbl_timer_1.Name = "lbl_timer_1"
        Me.lbl_timer_1.Size = New System.Drawing.Size(47, 20)
        Me.lbl_timer_1.TabIndex = 4
        Me.lbl_timer_1.Text = "12:12:"
        '
        'lbl_tbl_1
        '
        Me.lbl_tbl_1.AutoSize = True
        Me.lbl_tbl_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_tbl_1.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_tbl_1.Location = New System.Drawing.Point(105, 9)
        Me.lbl_tbl_1.Name = "lbl_tbl_1"
        Me.lbl_tbl_1.Size = New System.Drawing.Size(40, 18)
        Me.lbl_tbl_1.TabIndex = 1
        Me.lbl_tbl_1.Text = "Jonah"
        '
        'lbl_inv_1
        '
        Me.lbl_inv_1.AutoSize = True
        Me.lbl_inv_1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_1.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_1.Location = New System.Drawing.Point(151, -3)
        Me.lbl_inv_1.Name = "lbl_inv_1"
        Me.lbl_inv_1.Size = New System.Drawing.Size(64, 21)
        Me.lbl_inv_1.TabIndex = 0
        Me.lbl_inv_1.Text = "#12345"
        '
        'lbl_6
        '
        Me.lbl_6.AutoSize = True
        Me.lbl_6.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lbl_6.ForeColor = System.Drawing.Color.White
        Me.lbl_6.Location = New System.Drawing.Point(-1, 15)
        Me.lbl_6.Name = "lbl_6"
        Me.lbl_6.Size = New System.Drawing.Size(41, 21)
        Me.lbl_6.TabIndex = 6
        Me.lbl_6.Text = "CYO"
        '
        'lbl_timer_6
        '
        Me.lbl_timer_6.AutoSize = True
        Me.lbl_timer_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_timer_6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timer_6.ForeColor = System.Drawing.Color.White
        Me.lbl_timer_6.Location = New System.Drawing.Point(107, 34)
        Me.lbl_timer_6.Name = "lbl_timer_6"
        Me.lbl_timer_6.Size = New System.Drawing.Size(44, 20)
        Me.lbl_timer_6.TabIndex = 4
        Me.lbl_timer_6.Text = "12:12"
        '
        'lbl_tbl_6
        '
        Me.lbl_tbl_6.AutoSize = True
        Me.lbl_tbl_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lbl_tbl_6.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_tbl_6.Location = New System.Drawing.Point(105, 9)
        Me.lbl_tbl_6.Name = "lbl_tbl_6"
        Me.lbl_tbl_6.Size = New System.Drawing.Size(40, 18)
        Me.lbl_tbl_6.TabIndex = 1
        Me.lbl_tbl_6.Text = "Jonah"
        '
        'lbl_inv_6
        '
        Me.lbl_inv_6.AutoSize = True
        Me.lbl_inv_6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_6.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_6.Location = New System.Drawing.Point(151, -3)
        Me.lbl_inv_6.Name = "lbl_inv_6"
        Me.lbl_inv_6.Size = New System.Drawing.Size(70, 21)
        Me.lbl_inv_6.TabIndex = 0
        Me.lbl_inv_6.Text = "INV: 123"
        '
        'lbl_5
        '
        Me.lbl_5.AutoSize = True
        Me.lbl_5.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lbl_5.ForeColor = System.Drawing.Color.White
        Me.lbl_5.Location = New System.Drawing.Point(-1, 15)
        Me.lbl_5.Name = "lbl_5"
        Me.lbl_5.Size = New System.Drawing.Size(41, 21)
        Me.lbl_5.TabIndex = 5
        Me.lbl_5.Text = "CYO"
        '
        'lbl_timer_5
        '
        Me.lbl_timer_5.AutoSize = True
        Me.lbl_timer_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_timer_5.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timer_5.ForeColor = System.Drawing.Color.White
        Me.lbl_timer_5.Location = New System.Drawing.Point(107, 34)
        Me.lbl_timer_5.Name = "lbl_timer_5"
        Me.lbl_timer_5.Size = New System.Drawing.Size(44, 20)
        Me.lbl_timer_5.TabIndex = 4
        Me.lbl_timer_5.Text = "12:12"
        '
        'lbl_tbl_5
        '
        Me.lbl_tbl_5.AutoSize = True
        Me.lbl_tbl_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lbl_tbl_5.ForeColor = System.Drawing.Color.DimGray
        Me.lbl_tbl_5.Location = New System.Drawing.Point(105, 9)
        Me.lbl_tbl_5.Name = "lbl_tbl_5"
        Me.lbl_tbl_5.Size = New System.Drawing.Size(40, 18)
        Me.lbl_tbl_5.TabIndex = 1
        Me.lbl_tbl_5.Text = "Jonah"
        '
        'lbl_inv_5
        '
        Me.lbl_inv_5.AutoSize = True
        Me.lbl_inv_5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_inv_5.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_inv_5.Location = New System.Drawing.Point(151, -3)
        Me.lbl_inv_5.Name = "lbl_inv_5"
        Me.lbl_inv_5.Size = New System.Drawing.Size(70, 21)
        Me.lbl_inv_5.TabIndex = 0
        Me.lbl_inv_5.Text = "INV: 123"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.pct_1)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.lbl_1)
        Me.Panel8.Controls.Add(Me.lbl_inv_1)
        Me.Panel8.Location = New System.Drawing.Point(6, 8)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(220, 682)
        Me.Panel8.TabIndex = 764
        '
        'pct_1
        '
        Me.pct_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pct_1.Location = New System.Drawing.Point(167, 21)
        Me.pct_1.Name = "pct_1"
        Me.pct_1.Size = New System.Drawing.Size(50, 42)
        Me.pct_1.TabIndex = 766
        Me.pct_1.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel9.Controls.Add(Me.lbl_timer_1)
        Me.Panel9.Controls.Add(Me.lbl_tbl_1)
        Me.Panel9.Controls.Add(Me.lbl_inv_ID_1)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Location = New System.Drawing.Point(-1, 616)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(220, 64)
        Me.Panel9.TabIndex = 765
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(26, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Time:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(26, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Sent by:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pct_2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lbl_2)
        Me.Panel1.Controls.Add(Me.lbl_inv_2)
        Me.Panel1.Location = New System.Drawing.Point(232, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(220, 682)
        Me.Panel1.TabIndex = 765
        '
        'pct_2
        '
        Me.pct_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pct_2.Location = New System.Drawing.Point(167, 21)
        Me.pct_2.Name = "pct_2"
        Me.pct_2.Size = New System.Drawing.Size(50, 42)
        Me.pct_2.TabIndex = 766
        Me.pct_2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lbl_tbl_2)
        Me.Panel2.Controls.Add(Me.lbl_timer_2)
        Me.Panel2.Location = New System.Drawing.Point(-1, 616)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(220, 64)
        Me.Panel2.TabIndex = 765
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(175, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 21)
        Me.Label6.TabIndex = 4
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(26, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 20)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Time:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(26, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 20)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Sent by:"
        '
        'lbl_timer_2
        '
        Me.lbl_timer_2.AutoSize = True
        Me.lbl_timer_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_timer_2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_timer_2.ForeColor = System.Drawing.Color.White
        Me.lbl_timer_2.Location = New System.Drawing.Point(107, 34)
        Me.lbl_timer_2.Name = "lbl_timer_2"
        Me.lbl_timer_2.Size = New System.Drawing.Size(44, 20)
        Me.lbl_timer_2.TabIndex = 4
        Me.lbl_timer_2.Text = "12:12"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.pct_3)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.lbl_3)
        Me.Panel4.Controls.Add(Me.lbl_inv_3)
        Me.Panel4.Location = New System.Drawing.Point(460, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(220, 682)
        Me.Panel4.TabIndex = 766
        '
        'pct_3
        '
        Me.pct_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pct_3.Location = New System.Drawing.Point(167, 21)
        Me.pct_3.Name = "pct_3"
        Me.pct_3.Size = New System.Drawing.Size(50, 42)
        Me.pct_3.TabIndex = 766
        Me.pct_3.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.lbl_tbl_3)
        Me.Panel5.Controls.Add(Me.lbl_timer_3)
        Me.Panel5.Location = New System.Drawing.Point(-1, 616)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(220, 64)
        Me.Panel5.TabIndex = 765
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(175, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(26, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Time:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(26, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Sent by:"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.pct_4)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.lbl_4)
        Me.Panel6.Controls.Add(Me.lbl_inv_4)
        Me.Panel6.Location = New System.Drawing.Point(688, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(220, 682)
        Me.Panel6.TabIndex = 767
        '
        'pct_4
        '
        Me.pct_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pct_4.Location = New System.Drawing.Point(167, 21)
        Me.pct_4.Name = "pct_4"
        Me.pct_4.Size = New System.Drawing.Size(50, 42)
        Me.pct_4.TabIndex = 766
        Me.pct_4.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.lbl_tbl_4)
        Me.Panel7.Controls.Add(Me.lbl_timer_4)
        Me.Panel7.Location = New System.Drawing.Point(-1, 616)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(220, 64)
        Me.Panel7.TabIndex = 765
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Yellow
        Me.Label11.Location = New System.Drawing.Point(175, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 21)
        Me.Label11.TabIndex = 4
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Silver
        Me.Label12.Location = New System.Drawing.Point(26, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 20)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Time:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Silver
        Me.Label13.Location = New System.Drawing.Point(26, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 20)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Sent by:"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.pct_5)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.lbl_5)
        Me.Panel10.Controls.Add(Me.lbl_inv_5)
        Me.Panel10.Location = New System.Drawing.Point(916, 8)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(220, 682)
        Me.Panel10.TabIndex = 768
        '
        'pct_5
        '
        Me.pct_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pct_5.Location = New System.Drawing.Point(167, 21)
        Me.pct_5.Name = "pct_5"
        Me.pct_5.Size = New System.Drawing.Size(50, 42)
        Me.pct_5.TabIndex = 766
        Me.pct_5.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel11.Controls.Add(Me.Label14)
        Me.Panel11.Controls.Add(Me.Label15)
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Controls.Add(Me.lbl_tbl_5)
        Me.Panel11.Controls.Add(Me.lbl_timer_5)
        Me.Panel11.Location = New System.Drawing.Point(-1, 616)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(220, 64)
        Me.Panel11.TabIndex = 765
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Yellow
        Me.Label14.Location = New System.Drawing.Point(175, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(0, 21)
        Me.Label14.TabIndex = 4
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Silver
        Me.Label15.Location = New System.Drawing.Point(26, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 20)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Time:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(26, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 20)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Sent by:"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.pct_6)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.lbl_inv_6)
        Me.Panel12.Controls.Add(Me.lbl_6)
        Me.Panel12.Location = New System.Drawing.Point(1144, 8)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(220, 682)
        Me.Panel12.TabIndex = 769
        '
        'pct_6
        '
        Me.pct_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pct_6.Location = New System.Drawing.Point(167, 21)
        Me.pct_6.Name = "pct_6"
        Me.pct_6.Size = New System.Drawing.Size(50, 42)
        Me.pct_6.TabIndex = 766
        Me.pct_6.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel13.Controls.Add(Me.Label17)
        Me.Panel13.Controls.Add(Me.Label18)
        Me.Panel13.Controls.Add(Me.Label19)
        Me.Panel13.Controls.Add(Me.lbl_timer_6)
        Me.Panel13.Controls.Add(Me.lbl_tbl_6)
        Me.Panel13.Location = New System.Drawing.Point(-1, 616)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(220, 64)
        Me.Panel13.TabIndex = 765
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Yellow
        Me.Label17.Location = New System.Drawing.Point(175, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 21)
        Me.Label17.TabIndex = 4
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Silver
        Me.Label18.Location = New System.Drawing.Point(26, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Time:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Silver
        Me.Label19.Location = New System.Drawing.Point(26, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 20)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Sent by:"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1366, 768)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kitchen Display POS by RenveLix"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.pct_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pct_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.pct_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.pct_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.pct_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.pct_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl_tbl_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_timer_1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lbl_tbl_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_timer_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_tbl_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_timer_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_tbl_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_4 As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRecall As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents lbl_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_ID_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_ID_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_ID_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_ID_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_ID_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_timer_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_tbl_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_ID_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_timer_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_tbl_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_inv_5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pct_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pct_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_timer_2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pct_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents pct_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents pct_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents pct_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnBox_6 As System.Windows.Forms.Button
    Friend WithEvents btnBox_5 As System.Windows.Forms.Button
    Friend WithEvents btnBox_4 As System.Windows.Forms.Button
    Friend WithEvents btnBox_3 As System.Windows.Forms.Button
    Friend WithEvents btnBox_2 As System.Windows.Forms.Button
    Friend WithEvents btnBox_1 As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button

End Class
