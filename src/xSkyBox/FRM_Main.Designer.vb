Namespace xSkyBox
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Main))
        Me.BTN_Qbit_Output = New System.Windows.Forms.Button()
        Me.FBD_Qbit_Output = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LBL_Down_Size = New System.Windows.Forms.Label()
        Me.LBL_Back_Size = New System.Windows.Forms.Label()
        Me.LBL_Up_Size = New System.Windows.Forms.Label()
        Me.LBL_Right_Size = New System.Windows.Forms.Label()
        Me.LBL_Left_Size = New System.Windows.Forms.Label()
        Me.LBL_Front_Size = New System.Windows.Forms.Label()
        Me.PB_Bar_Down = New System.Windows.Forms.PictureBox()
        Me.PB_Bar_Back = New System.Windows.Forms.PictureBox()
        Me.PB_Bar_Up = New System.Windows.Forms.PictureBox()
        Me.PB_Bar_Right = New System.Windows.Forms.PictureBox()
        Me.PB_Bar_Left = New System.Windows.Forms.PictureBox()
        Me.PB_Bar_Front = New System.Windows.Forms.PictureBox()
        Me.PB_Front = New System.Windows.Forms.PictureBox()
        Me.LBL_Image_Down = New System.Windows.Forms.Label()
        Me.LBL_Image_Back = New System.Windows.Forms.Label()
        Me.LBL_Image_Up = New System.Windows.Forms.Label()
        Me.LBL_Image_Right = New System.Windows.Forms.Label()
        Me.LBL_Image_Left = New System.Windows.Forms.Label()
        Me.LBL_Image_Front = New System.Windows.Forms.Label()
        Me.PB_Down = New System.Windows.Forms.PictureBox()
        Me.PB_Back = New System.Windows.Forms.PictureBox()
        Me.PB_Up = New System.Windows.Forms.PictureBox()
        Me.PB_Right = New System.Windows.Forms.PictureBox()
        Me.PB_Left = New System.Windows.Forms.PictureBox()
        Me.TXT_Qbit_Directory = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT_SkyBox_Output = New System.Windows.Forms.TextBox()
        Me.BTN_SkyBox_Output = New System.Windows.Forms.Button()
        Me.BTN_Create_SkyBox = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXT_SkyBox_Name = New System.Windows.Forms.TextBox()
        Me.LBL_Front = New System.Windows.Forms.Label()
        Me.LBL_Left = New System.Windows.Forms.Label()
        Me.LBL_Right = New System.Windows.Forms.Label()
        Me.LBL_Up = New System.Windows.Forms.Label()
        Me.LBL_Back = New System.Windows.Forms.Label()
        Me.LBL_Down = New System.Windows.Forms.Label()
        Me.PB_Front_Status = New System.Windows.Forms.PictureBox()
        Me.PB_Left_Status = New System.Windows.Forms.PictureBox()
        Me.PB_Right_Status = New System.Windows.Forms.PictureBox()
        Me.PB_Up_Status = New System.Windows.Forms.PictureBox()
        Me.PB_Back_Status = New System.Windows.Forms.PictureBox()
        Me.PB_Down_Status = New System.Windows.Forms.PictureBox()
        Me.FBD_SkyBox_Output = New System.Windows.Forms.FolderBrowserDialog()
        Me.BGW = New System.ComponentModel.BackgroundWorker()
        Me.PBAR_Conversion = New System.Windows.Forms.ProgressBar()
        Me.LBL_PleaseWait = New System.Windows.Forms.Label()
        Me.TXT_X_File = New System.Windows.Forms.TextBox()
        Me.BTN_Cancel = New System.Windows.Forms.Button()
        Me.TXT_SkySpec_File = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LBL_Tip = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_Bar_Down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Bar_Back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Bar_Up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Bar_Right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Bar_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Bar_Front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Front_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Left_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Right_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Up_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Back_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Down_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTN_Qbit_Output
        '
        Me.BTN_Qbit_Output.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.BTN_Qbit_Output.FlatAppearance.BorderSize = 0
        Me.BTN_Qbit_Output.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Qbit_Output.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Qbit_Output.Location = New System.Drawing.Point(619, 42)
        Me.BTN_Qbit_Output.Name = "BTN_Qbit_Output"
        Me.BTN_Qbit_Output.Size = New System.Drawing.Size(94, 31)
        Me.BTN_Qbit_Output.TabIndex = 0
        Me.BTN_Qbit_Output.Text = "Browse"
        Me.BTN_Qbit_Output.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.LBL_Down_Size)
        Me.Panel1.Controls.Add(Me.LBL_Back_Size)
        Me.Panel1.Controls.Add(Me.LBL_Up_Size)
        Me.Panel1.Controls.Add(Me.LBL_Right_Size)
        Me.Panel1.Controls.Add(Me.LBL_Left_Size)
        Me.Panel1.Controls.Add(Me.LBL_Front_Size)
        Me.Panel1.Controls.Add(Me.PB_Bar_Down)
        Me.Panel1.Controls.Add(Me.PB_Bar_Back)
        Me.Panel1.Controls.Add(Me.PB_Bar_Up)
        Me.Panel1.Controls.Add(Me.PB_Bar_Right)
        Me.Panel1.Controls.Add(Me.PB_Bar_Left)
        Me.Panel1.Controls.Add(Me.PB_Bar_Front)
        Me.Panel1.Controls.Add(Me.PB_Front)
        Me.Panel1.Controls.Add(Me.LBL_Image_Down)
        Me.Panel1.Controls.Add(Me.LBL_Image_Back)
        Me.Panel1.Controls.Add(Me.LBL_Image_Up)
        Me.Panel1.Controls.Add(Me.LBL_Image_Right)
        Me.Panel1.Controls.Add(Me.LBL_Image_Left)
        Me.Panel1.Controls.Add(Me.LBL_Image_Front)
        Me.Panel1.Controls.Add(Me.PB_Down)
        Me.Panel1.Controls.Add(Me.PB_Back)
        Me.Panel1.Controls.Add(Me.PB_Up)
        Me.Panel1.Controls.Add(Me.PB_Right)
        Me.Panel1.Controls.Add(Me.PB_Left)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(726, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 887)
        Me.Panel1.TabIndex = 1
        '
        'LBL_Down_Size
        '
        Me.LBL_Down_Size.AutoSize = True
        Me.LBL_Down_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Down_Size.Location = New System.Drawing.Point(291, 832)
        Me.LBL_Down_Size.Name = "LBL_Down_Size"
        Me.LBL_Down_Size.Size = New System.Drawing.Size(67, 15)
        Me.LBL_Down_Size.TabIndex = 23
        Me.LBL_Down_Size.Text = "0000 x 0000"
        Me.LBL_Down_Size.Visible = False
        '
        'LBL_Back_Size
        '
        Me.LBL_Back_Size.AutoSize = True
        Me.LBL_Back_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Back_Size.Location = New System.Drawing.Point(38, 832)
        Me.LBL_Back_Size.Name = "LBL_Back_Size"
        Me.LBL_Back_Size.Size = New System.Drawing.Size(67, 15)
        Me.LBL_Back_Size.TabIndex = 22
        Me.LBL_Back_Size.Text = "0000 x 0000"
        Me.LBL_Back_Size.Visible = False
        '
        'LBL_Up_Size
        '
        Me.LBL_Up_Size.AutoSize = True
        Me.LBL_Up_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Up_Size.Location = New System.Drawing.Point(291, 533)
        Me.LBL_Up_Size.Name = "LBL_Up_Size"
        Me.LBL_Up_Size.Size = New System.Drawing.Size(67, 15)
        Me.LBL_Up_Size.TabIndex = 21
        Me.LBL_Up_Size.Text = "0000 x 0000"
        Me.LBL_Up_Size.Visible = False
        '
        'LBL_Right_Size
        '
        Me.LBL_Right_Size.AutoSize = True
        Me.LBL_Right_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Right_Size.Location = New System.Drawing.Point(38, 533)
        Me.LBL_Right_Size.Name = "LBL_Right_Size"
        Me.LBL_Right_Size.Size = New System.Drawing.Size(67, 15)
        Me.LBL_Right_Size.TabIndex = 20
        Me.LBL_Right_Size.Text = "0000 x 0000"
        Me.LBL_Right_Size.Visible = False
        '
        'LBL_Left_Size
        '
        Me.LBL_Left_Size.AutoSize = True
        Me.LBL_Left_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Left_Size.Location = New System.Drawing.Point(291, 249)
        Me.LBL_Left_Size.Name = "LBL_Left_Size"
        Me.LBL_Left_Size.Size = New System.Drawing.Size(67, 15)
        Me.LBL_Left_Size.TabIndex = 19
        Me.LBL_Left_Size.Text = "0000 x 0000"
        Me.LBL_Left_Size.Visible = False
        '
        'LBL_Front_Size
        '
        Me.LBL_Front_Size.AutoSize = True
        Me.LBL_Front_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Front_Size.Location = New System.Drawing.Point(37, 249)
        Me.LBL_Front_Size.Name = "LBL_Front_Size"
        Me.LBL_Front_Size.Size = New System.Drawing.Size(67, 15)
        Me.LBL_Front_Size.TabIndex = 18
        Me.LBL_Front_Size.Text = "0000 x 0000"
        Me.LBL_Front_Size.Visible = False
        '
        'PB_Bar_Down
        '
        Me.PB_Bar_Down.Image = Global.ProjectResources.Resources.BarImage
        Me.PB_Bar_Down.Location = New System.Drawing.Point(290, 802)
        Me.PB_Bar_Down.Name = "PB_Bar_Down"
        Me.PB_Bar_Down.Size = New System.Drawing.Size(200, 4)
        Me.PB_Bar_Down.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Bar_Down.TabIndex = 17
        Me.PB_Bar_Down.TabStop = False
        '
        'PB_Bar_Back
        '
        Me.PB_Bar_Back.Image = Global.ProjectResources.Resources.BarImage
        Me.PB_Bar_Back.Location = New System.Drawing.Point(41, 802)
        Me.PB_Bar_Back.Name = "PB_Bar_Back"
        Me.PB_Bar_Back.Size = New System.Drawing.Size(200, 4)
        Me.PB_Bar_Back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Bar_Back.TabIndex = 16
        Me.PB_Bar_Back.TabStop = False
        '
        'PB_Bar_Up
        '
        Me.PB_Bar_Up.Image = Global.ProjectResources.Resources.BarImage
        Me.PB_Bar_Up.Location = New System.Drawing.Point(290, 503)
        Me.PB_Bar_Up.Name = "PB_Bar_Up"
        Me.PB_Bar_Up.Size = New System.Drawing.Size(200, 4)
        Me.PB_Bar_Up.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Bar_Up.TabIndex = 15
        Me.PB_Bar_Up.TabStop = False
        '
        'PB_Bar_Right
        '
        Me.PB_Bar_Right.Image = Global.ProjectResources.Resources.BarImage
        Me.PB_Bar_Right.Location = New System.Drawing.Point(41, 503)
        Me.PB_Bar_Right.Name = "PB_Bar_Right"
        Me.PB_Bar_Right.Size = New System.Drawing.Size(200, 4)
        Me.PB_Bar_Right.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Bar_Right.TabIndex = 14
        Me.PB_Bar_Right.TabStop = False
        '
        'PB_Bar_Left
        '
        Me.PB_Bar_Left.Image = Global.ProjectResources.Resources.BarImage
        Me.PB_Bar_Left.Location = New System.Drawing.Point(290, 221)
        Me.PB_Bar_Left.Name = "PB_Bar_Left"
        Me.PB_Bar_Left.Size = New System.Drawing.Size(200, 4)
        Me.PB_Bar_Left.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Bar_Left.TabIndex = 13
        Me.PB_Bar_Left.TabStop = False
        '
        'PB_Bar_Front
        '
        Me.PB_Bar_Front.Image = Global.ProjectResources.Resources.BarImage
        Me.PB_Bar_Front.Location = New System.Drawing.Point(41, 221)
        Me.PB_Bar_Front.Name = "PB_Bar_Front"
        Me.PB_Bar_Front.Size = New System.Drawing.Size(200, 4)
        Me.PB_Bar_Front.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Bar_Front.TabIndex = 12
        Me.PB_Bar_Front.TabStop = False
        '
        'PB_Front
        '
        Me.PB_Front.Image = Global.ProjectResources.Resources.placeholder
        Me.PB_Front.Location = New System.Drawing.Point(35, 21)
        Me.PB_Front.Name = "PB_Front"
        Me.PB_Front.Size = New System.Drawing.Size(211, 200)
        Me.PB_Front.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Front.TabIndex = 0
        Me.PB_Front.TabStop = False
        '
        'LBL_Image_Down
        '
        Me.LBL_Image_Down.AutoSize = True
        Me.LBL_Image_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Image_Down.Location = New System.Drawing.Point(291, 810)
        Me.LBL_Image_Down.Name = "LBL_Image_Down"
        Me.LBL_Image_Down.Size = New System.Drawing.Size(61, 15)
        Me.LBL_Image_Down.TabIndex = 11
        Me.LBL_Image_Down.Text = "Down.jpeg"
        '
        'LBL_Image_Back
        '
        Me.LBL_Image_Back.AutoSize = True
        Me.LBL_Image_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Image_Back.Location = New System.Drawing.Point(37, 810)
        Me.LBL_Image_Back.Name = "LBL_Image_Back"
        Me.LBL_Image_Back.Size = New System.Drawing.Size(56, 15)
        Me.LBL_Image_Back.TabIndex = 10
        Me.LBL_Image_Back.Text = "Back.jpeg"
        '
        'LBL_Image_Up
        '
        Me.LBL_Image_Up.AutoSize = True
        Me.LBL_Image_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Image_Up.Location = New System.Drawing.Point(291, 511)
        Me.LBL_Image_Up.Name = "LBL_Image_Up"
        Me.LBL_Image_Up.Size = New System.Drawing.Size(45, 15)
        Me.LBL_Image_Up.TabIndex = 9
        Me.LBL_Image_Up.Text = "Up.jpeg"
        '
        'LBL_Image_Right
        '
        Me.LBL_Image_Right.AutoSize = True
        Me.LBL_Image_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Image_Right.Location = New System.Drawing.Point(37, 511)
        Me.LBL_Image_Right.Name = "LBL_Image_Right"
        Me.LBL_Image_Right.Size = New System.Drawing.Size(56, 15)
        Me.LBL_Image_Right.TabIndex = 8
        Me.LBL_Image_Right.Text = "Right.jpeg"
        '
        'LBL_Image_Left
        '
        Me.LBL_Image_Left.AutoSize = True
        Me.LBL_Image_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Image_Left.Location = New System.Drawing.Point(291, 229)
        Me.LBL_Image_Left.Name = "LBL_Image_Left"
        Me.LBL_Image_Left.Size = New System.Drawing.Size(48, 15)
        Me.LBL_Image_Left.TabIndex = 7
        Me.LBL_Image_Left.Text = "Left.jpeg"
        '
        'LBL_Image_Front
        '
        Me.LBL_Image_Front.AutoSize = True
        Me.LBL_Image_Front.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Image_Front.Location = New System.Drawing.Point(37, 229)
        Me.LBL_Image_Front.Name = "LBL_Image_Front"
        Me.LBL_Image_Front.Size = New System.Drawing.Size(57, 15)
        Me.LBL_Image_Front.TabIndex = 6
        Me.LBL_Image_Front.Text = "Front.jpeg"
        '
        'PB_Down
        '
        Me.PB_Down.Image = CType(resources.GetObject("PB_Down.Image"), System.Drawing.Image)
        Me.PB_Down.Location = New System.Drawing.Point(284, 602)
        Me.PB_Down.Name = "PB_Down"
        Me.PB_Down.Size = New System.Drawing.Size(211, 200)
        Me.PB_Down.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Down.TabIndex = 5
        Me.PB_Down.TabStop = False
        '
        'PB_Back
        '
        Me.PB_Back.Image = CType(resources.GetObject("PB_Back.Image"), System.Drawing.Image)
        Me.PB_Back.Location = New System.Drawing.Point(35, 602)
        Me.PB_Back.Name = "PB_Back"
        Me.PB_Back.Size = New System.Drawing.Size(211, 200)
        Me.PB_Back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Back.TabIndex = 4
        Me.PB_Back.TabStop = False
        '
        'PB_Up
        '
        Me.PB_Up.Image = CType(resources.GetObject("PB_Up.Image"), System.Drawing.Image)
        Me.PB_Up.Location = New System.Drawing.Point(284, 303)
        Me.PB_Up.Name = "PB_Up"
        Me.PB_Up.Size = New System.Drawing.Size(211, 200)
        Me.PB_Up.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Up.TabIndex = 3
        Me.PB_Up.TabStop = False
        '
        'PB_Right
        '
        Me.PB_Right.Image = CType(resources.GetObject("PB_Right.Image"), System.Drawing.Image)
        Me.PB_Right.Location = New System.Drawing.Point(35, 303)
        Me.PB_Right.Name = "PB_Right"
        Me.PB_Right.Size = New System.Drawing.Size(211, 200)
        Me.PB_Right.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Right.TabIndex = 2
        Me.PB_Right.TabStop = False
        '
        'PB_Left
        '
        Me.PB_Left.Image = Global.ProjectResources.Resources.placeholder
        Me.PB_Left.Location = New System.Drawing.Point(284, 21)
        Me.PB_Left.Name = "PB_Left"
        Me.PB_Left.Size = New System.Drawing.Size(211, 200)
        Me.PB_Left.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Left.TabIndex = 1
        Me.PB_Left.TabStop = False
        '
        'TXT_Qbit_Directory
        '
        Me.TXT_Qbit_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Qbit_Directory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Qbit_Directory.Location = New System.Drawing.Point(178, 43)
        Me.TXT_Qbit_Directory.Name = "TXT_Qbit_Directory"
        Me.TXT_Qbit_Directory.Size = New System.Drawing.Size(423, 29)
        Me.TXT_Qbit_Directory.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 21)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Qbit File Directory:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(42, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 21)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Output Folder:"
        '
        'TXT_SkyBox_Output
        '
        Me.TXT_SkyBox_Output.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SkyBox_Output.Enabled = False
        Me.TXT_SkyBox_Output.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SkyBox_Output.Location = New System.Drawing.Point(178, 101)
        Me.TXT_SkyBox_Output.Name = "TXT_SkyBox_Output"
        Me.TXT_SkyBox_Output.Size = New System.Drawing.Size(423, 29)
        Me.TXT_SkyBox_Output.TabIndex = 5
        '
        'BTN_SkyBox_Output
        '
        Me.BTN_SkyBox_Output.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.BTN_SkyBox_Output.Enabled = False
        Me.BTN_SkyBox_Output.FlatAppearance.BorderSize = 0
        Me.BTN_SkyBox_Output.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_SkyBox_Output.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SkyBox_Output.Location = New System.Drawing.Point(619, 100)
        Me.BTN_SkyBox_Output.Name = "BTN_SkyBox_Output"
        Me.BTN_SkyBox_Output.Size = New System.Drawing.Size(94, 31)
        Me.BTN_SkyBox_Output.TabIndex = 4
        Me.BTN_SkyBox_Output.Text = "Browse"
        Me.BTN_SkyBox_Output.UseVisualStyleBackColor = False
        '
        'BTN_Create_SkyBox
        '
        Me.BTN_Create_SkyBox.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.BTN_Create_SkyBox.Enabled = False
        Me.BTN_Create_SkyBox.FlatAppearance.BorderSize = 0
        Me.BTN_Create_SkyBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Create_SkyBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Create_SkyBox.Location = New System.Drawing.Point(619, 163)
        Me.BTN_Create_SkyBox.Name = "BTN_Create_SkyBox"
        Me.BTN_Create_SkyBox.Size = New System.Drawing.Size(94, 31)
        Me.BTN_Create_SkyBox.TabIndex = 7
        Me.BTN_Create_SkyBox.Text = "Create"
        Me.BTN_Create_SkyBox.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(63, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 21)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Skybox Name:"
        '
        'TXT_SkyBox_Name
        '
        Me.TXT_SkyBox_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_SkyBox_Name.Enabled = False
        Me.TXT_SkyBox_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SkyBox_Name.Location = New System.Drawing.Point(178, 163)
        Me.TXT_SkyBox_Name.Name = "TXT_SkyBox_Name"
        Me.TXT_SkyBox_Name.Size = New System.Drawing.Size(423, 29)
        Me.TXT_SkyBox_Name.TabIndex = 8
        Me.TXT_SkyBox_Name.Text = "SkyBox"
        '
        'LBL_Front
        '
        Me.LBL_Front.AutoSize = True
        Me.LBL_Front.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Front.Location = New System.Drawing.Point(12, 224)
        Me.LBL_Front.Name = "LBL_Front"
        Me.LBL_Front.Size = New System.Drawing.Size(78, 17)
        Me.LBL_Front.TabIndex = 10
        Me.LBL_Front.Text = "Front.jpeg"
        Me.LBL_Front.Visible = False
        '
        'LBL_Left
        '
        Me.LBL_Left.AutoSize = True
        Me.LBL_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Left.Location = New System.Drawing.Point(133, 224)
        Me.LBL_Left.Name = "LBL_Left"
        Me.LBL_Left.Size = New System.Drawing.Size(69, 17)
        Me.LBL_Left.TabIndex = 11
        Me.LBL_Left.Text = "Left.jpeg"
        Me.LBL_Left.Visible = False
        '
        'LBL_Right
        '
        Me.LBL_Right.AutoSize = True
        Me.LBL_Right.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Right.Location = New System.Drawing.Point(249, 224)
        Me.LBL_Right.Name = "LBL_Right"
        Me.LBL_Right.Size = New System.Drawing.Size(78, 17)
        Me.LBL_Right.TabIndex = 12
        Me.LBL_Right.Text = "Right.jpeg"
        Me.LBL_Right.Visible = False
        '
        'LBL_Up
        '
        Me.LBL_Up.AutoSize = True
        Me.LBL_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Up.Location = New System.Drawing.Point(364, 224)
        Me.LBL_Up.Name = "LBL_Up"
        Me.LBL_Up.Size = New System.Drawing.Size(65, 17)
        Me.LBL_Up.TabIndex = 13
        Me.LBL_Up.Text = "Up.jpeg"
        Me.LBL_Up.Visible = False
        '
        'LBL_Back
        '
        Me.LBL_Back.AutoSize = True
        Me.LBL_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Back.Location = New System.Drawing.Point(471, 224)
        Me.LBL_Back.Name = "LBL_Back"
        Me.LBL_Back.Size = New System.Drawing.Size(74, 17)
        Me.LBL_Back.TabIndex = 14
        Me.LBL_Back.Text = "Back.jpeg"
        Me.LBL_Back.Visible = False
        '
        'LBL_Down
        '
        Me.LBL_Down.AutoSize = True
        Me.LBL_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Down.Location = New System.Drawing.Point(583, 224)
        Me.LBL_Down.Name = "LBL_Down"
        Me.LBL_Down.Size = New System.Drawing.Size(81, 17)
        Me.LBL_Down.TabIndex = 15
        Me.LBL_Down.Text = "Down.jpeg"
        Me.LBL_Down.Visible = False
        '
        'PB_Front_Status
        '
        Me.PB_Front_Status.Image = Global.ProjectResources.Resources.NoImage
        Me.PB_Front_Status.Location = New System.Drawing.Point(91, 221)
        Me.PB_Front_Status.Name = "PB_Front_Status"
        Me.PB_Front_Status.Size = New System.Drawing.Size(25, 25)
        Me.PB_Front_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Front_Status.TabIndex = 16
        Me.PB_Front_Status.TabStop = False
        Me.PB_Front_Status.Visible = False
        '
        'PB_Left_Status
        '
        Me.PB_Left_Status.Image = Global.ProjectResources.Resources.NoImage
        Me.PB_Left_Status.Location = New System.Drawing.Point(203, 221)
        Me.PB_Left_Status.Name = "PB_Left_Status"
        Me.PB_Left_Status.Size = New System.Drawing.Size(25, 25)
        Me.PB_Left_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Left_Status.TabIndex = 17
        Me.PB_Left_Status.TabStop = False
        Me.PB_Left_Status.Visible = False
        '
        'PB_Right_Status
        '
        Me.PB_Right_Status.Image = Global.ProjectResources.Resources.NoImage
        Me.PB_Right_Status.Location = New System.Drawing.Point(329, 221)
        Me.PB_Right_Status.Name = "PB_Right_Status"
        Me.PB_Right_Status.Size = New System.Drawing.Size(25, 25)
        Me.PB_Right_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Right_Status.TabIndex = 18
        Me.PB_Right_Status.TabStop = False
        Me.PB_Right_Status.Visible = False
        '
        'PB_Up_Status
        '
        Me.PB_Up_Status.Image = Global.ProjectResources.Resources.NoImage
        Me.PB_Up_Status.Location = New System.Drawing.Point(430, 221)
        Me.PB_Up_Status.Name = "PB_Up_Status"
        Me.PB_Up_Status.Size = New System.Drawing.Size(25, 25)
        Me.PB_Up_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Up_Status.TabIndex = 19
        Me.PB_Up_Status.TabStop = False
        Me.PB_Up_Status.Visible = False
        '
        'PB_Back_Status
        '
        Me.PB_Back_Status.Image = Global.ProjectResources.Resources.NoImage
        Me.PB_Back_Status.Location = New System.Drawing.Point(546, 221)
        Me.PB_Back_Status.Name = "PB_Back_Status"
        Me.PB_Back_Status.Size = New System.Drawing.Size(25, 25)
        Me.PB_Back_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Back_Status.TabIndex = 20
        Me.PB_Back_Status.TabStop = False
        Me.PB_Back_Status.Visible = False
        '
        'PB_Down_Status
        '
        Me.PB_Down_Status.Image = Global.ProjectResources.Resources.NoImage
        Me.PB_Down_Status.Location = New System.Drawing.Point(667, 221)
        Me.PB_Down_Status.Name = "PB_Down_Status"
        Me.PB_Down_Status.Size = New System.Drawing.Size(25, 25)
        Me.PB_Down_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Down_Status.TabIndex = 21
        Me.PB_Down_Status.TabStop = False
        Me.PB_Down_Status.Visible = False
        '
        'BGW
        '
        Me.BGW.WorkerReportsProgress = True
        Me.BGW.WorkerSupportsCancellation = True
        '
        'PBAR_Conversion
        '
        Me.PBAR_Conversion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBAR_Conversion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PBAR_Conversion.Location = New System.Drawing.Point(-1, -4)
        Me.PBAR_Conversion.Name = "PBAR_Conversion"
        Me.PBAR_Conversion.Size = New System.Drawing.Size(701, 27)
        Me.PBAR_Conversion.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBAR_Conversion.TabIndex = 22
        Me.PBAR_Conversion.Visible = False
        '
        'LBL_PleaseWait
        '
        Me.LBL_PleaseWait.AutoSize = True
        Me.LBL_PleaseWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_PleaseWait.Location = New System.Drawing.Point(15, 292)
        Me.LBL_PleaseWait.Name = "LBL_PleaseWait"
        Me.LBL_PleaseWait.Size = New System.Drawing.Size(254, 17)
        Me.LBL_PleaseWait.TabIndex = 23
        Me.LBL_PleaseWait.Text = "Creating Skyboxes... Please Wait. 0%"
        Me.LBL_PleaseWait.Visible = False
        '
        'TXT_X_File
        '
        Me.TXT_X_File.Location = New System.Drawing.Point(13, 480)
        Me.TXT_X_File.Multiline = True
        Me.TXT_X_File.Name = "TXT_X_File"
        Me.TXT_X_File.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_X_File.Size = New System.Drawing.Size(689, 98)
        Me.TXT_X_File.TabIndex = 24
        Me.TXT_X_File.Visible = False
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.BTN_Cancel.FlatAppearance.BorderSize = 0
        Me.BTN_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cancel.Location = New System.Drawing.Point(617, 292)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(94, 31)
        Me.BTN_Cancel.TabIndex = 25
        Me.BTN_Cancel.Text = "Cancel"
        Me.BTN_Cancel.UseVisualStyleBackColor = False
        Me.BTN_Cancel.Visible = False
        '
        'TXT_SkySpec_File
        '
        Me.TXT_SkySpec_File.Location = New System.Drawing.Point(12, 602)
        Me.TXT_SkySpec_File.Multiline = True
        Me.TXT_SkySpec_File.Name = "TXT_SkySpec_File"
        Me.TXT_SkySpec_File.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT_SkySpec_File.Size = New System.Drawing.Size(689, 98)
        Me.TXT_SkySpec_File.TabIndex = 26
        Me.TXT_SkySpec_File.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(7, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(389, 25)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Enter The Generated Conversion Output To The Text Areas."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PBAR_Conversion)
        Me.Panel2.Location = New System.Drawing.Point(13, 270)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(698, 8)
        Me.Panel2.TabIndex = 28
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.LBL_Tip)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.TXT_SkySpec_File)
        Me.Panel3.Controls.Add(Me.BTN_Cancel)
        Me.Panel3.Controls.Add(Me.TXT_X_File)
        Me.Panel3.Controls.Add(Me.LBL_PleaseWait)
        Me.Panel3.Controls.Add(Me.PB_Down_Status)
        Me.Panel3.Controls.Add(Me.PB_Back_Status)
        Me.Panel3.Controls.Add(Me.PB_Up_Status)
        Me.Panel3.Controls.Add(Me.PB_Right_Status)
        Me.Panel3.Controls.Add(Me.PB_Left_Status)
        Me.Panel3.Controls.Add(Me.PB_Front_Status)
        Me.Panel3.Controls.Add(Me.LBL_Down)
        Me.Panel3.Controls.Add(Me.LBL_Back)
        Me.Panel3.Controls.Add(Me.LBL_Up)
        Me.Panel3.Controls.Add(Me.LBL_Right)
        Me.Panel3.Controls.Add(Me.LBL_Left)
        Me.Panel3.Controls.Add(Me.LBL_Front)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.TXT_SkyBox_Name)
        Me.Panel3.Controls.Add(Me.BTN_Create_SkyBox)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.TXT_SkyBox_Output)
        Me.Panel3.Controls.Add(Me.BTN_SkyBox_Output)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.TXT_Qbit_Directory)
        Me.Panel3.Controls.Add(Me.BTN_Qbit_Output)
        Me.Panel3.Location = New System.Drawing.Point(9, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1248, 887)
        Me.Panel3.TabIndex = 29
        '
        'LBL_Tip
        '
        Me.LBL_Tip.AutoSize = True
        Me.LBL_Tip.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Tip.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LBL_Tip.Location = New System.Drawing.Point(9, 338)
        Me.LBL_Tip.Name = "LBL_Tip"
        Me.LBL_Tip.Size = New System.Drawing.Size(702, 84)
        Me.LBL_Tip.TabIndex = 29
        Me.LBL_Tip.Text = resources.GetString("LBL_Tip.Text")
        Me.LBL_Tip.Visible = False
        '
        'FRM_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1257, 887)
        Me.Controls.Add(Me.Panel3)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Main"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XSkyBox"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB_Bar_Down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Bar_Back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Bar_Up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Bar_Right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Bar_Left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Bar_Front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Front_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Left_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Right_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Up_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Back_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Down_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BTN_Qbit_Output As Button
    Friend WithEvents FBD_Qbit_Output As FolderBrowserDialog
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PB_Down As PictureBox
    Friend WithEvents PB_Back As PictureBox
    Friend WithEvents PB_Up As PictureBox
    Friend WithEvents PB_Right As PictureBox
    Friend WithEvents PB_Left As PictureBox
    Friend WithEvents PB_Front As PictureBox
    Friend WithEvents TXT_Qbit_Directory As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents LBL_Image_Down As Label
    Friend WithEvents LBL_Image_Back As Label
    Friend WithEvents LBL_Image_Up As Label
    Friend WithEvents LBL_Image_Right As Label
    Friend WithEvents LBL_Image_Left As Label
    Friend WithEvents LBL_Image_Front As Label
    Friend WithEvents PB_Bar_Front As PictureBox
    Friend WithEvents PB_Bar_Down As PictureBox
    Friend WithEvents PB_Bar_Back As PictureBox
    Friend WithEvents PB_Bar_Up As PictureBox
    Friend WithEvents PB_Bar_Right As PictureBox
    Friend WithEvents PB_Bar_Left As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TXT_SkyBox_Output As TextBox
    Friend WithEvents BTN_SkyBox_Output As Button
    Friend WithEvents BTN_Create_SkyBox As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents TXT_SkyBox_Name As TextBox
    Friend WithEvents LBL_Front As Label
    Friend WithEvents LBL_Left As Label
    Friend WithEvents LBL_Right As Label
    Friend WithEvents LBL_Up As Label
    Friend WithEvents LBL_Back As Label
    Friend WithEvents LBL_Down As Label
    Friend WithEvents PB_Front_Status As PictureBox
    Friend WithEvents PB_Left_Status As PictureBox
    Friend WithEvents PB_Right_Status As PictureBox
    Friend WithEvents PB_Up_Status As PictureBox
    Friend WithEvents PB_Back_Status As PictureBox
    Friend WithEvents PB_Down_Status As PictureBox
    Friend WithEvents LBL_Down_Size As Label
    Friend WithEvents LBL_Back_Size As Label
    Friend WithEvents LBL_Up_Size As Label
    Friend WithEvents LBL_Right_Size As Label
    Friend WithEvents LBL_Left_Size As Label
    Friend WithEvents LBL_Front_Size As Label
    Friend WithEvents FBD_SkyBox_Output As FolderBrowserDialog
    Friend WithEvents BGW As System.ComponentModel.BackgroundWorker
    Friend WithEvents PBAR_Conversion As ProgressBar
    Friend WithEvents LBL_PleaseWait As Label
    Friend WithEvents TXT_X_File As TextBox
    Friend WithEvents BTN_Cancel As Button
    Friend WithEvents TXT_SkySpec_File As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LBL_Tip As Label
End Class
End Namespace
