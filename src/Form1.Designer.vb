<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Bt_sport = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PB_R = New System.Windows.Forms.PictureBox()
        Me.PB_F = New System.Windows.Forms.PictureBox()
        Me.PB03 = New System.Windows.Forms.PictureBox()
        Me.PB02 = New System.Windows.Forms.PictureBox()
        Me.PB01 = New System.Windows.Forms.PictureBox()
        Me.PB00 = New System.Windows.Forms.PictureBox()
        Me.Bt_powU = New System.Windows.Forms.Button()
        Me.Bt_powS = New System.Windows.Forms.Button()
        Me.Bt_powD = New System.Windows.Forms.Button()
        Me.Bt_powK = New System.Windows.Forms.Button()
        Me.Lb1_a = New System.Windows.Forms.Label()
        Me.Lb_powU = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_powD = New System.Windows.Forms.Label()
        Me.Lb_powS = New System.Windows.Forms.Label()
        Me.Lb_FR = New System.Windows.Forms.Label()
        Me.TB_Z0 = New System.Windows.Forms.TextBox()
        Me.TB_Z1 = New System.Windows.Forms.TextBox()
        Me.Lb_Z0 = New System.Windows.Forms.Label()
        Me.Lb_Z1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_com1 = New System.Windows.Forms.Label()
        Me.Lb_com2 = New System.Windows.Forms.Label()
        Me.Lb_com3 = New System.Windows.Forms.Label()
        Me.Tx_com1 = New System.Windows.Forms.TextBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_com4 = New System.Windows.Forms.Label()
        Me.Lb_TxM = New System.Windows.Forms.Label()
        Me.Lb_Tx1a = New System.Windows.Forms.Label()
        Me.Lb_Tx1b = New System.Windows.Forms.Label()
        Me.Lb_T3a = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Tx_TB1 = New System.Windows.Forms.TextBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tx_TB2 = New System.Windows.Forms.TextBox()
        Me.Lb_TB1 = New System.Windows.Forms.Label()
        Me.Bt_PP = New System.Windows.Forms.Button()
        Me.BT_PS = New System.Windows.Forms.Button()
        Me.Bt_PA = New System.Windows.Forms.Button()
        Me.Lb_PA1 = New System.Windows.Forms.Label()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.TB_PB1 = New System.Windows.Forms.TextBox()
        Me.TB_PB2 = New System.Windows.Forms.TextBox()
        Me.TB_PB3 = New System.Windows.Forms.TextBox()
        Me.Lb_PA2 = New System.Windows.Forms.Label()
        Me.Lb_PA3 = New System.Windows.Forms.Label()
        Me.Lb_PA4 = New System.Windows.Forms.Label()
        Me.Lb_PF1 = New System.Windows.Forms.Label()
        Me.Lb_PB1 = New System.Windows.Forms.Label()
        Me.Lb_PB2 = New System.Windows.Forms.Label()
        Me.Lb_PB3 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Pa1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Bt_PA3 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Cb_MF2 = New System.Windows.Forms.CheckBox()
        Me.Tx_AU2_1 = New System.Windows.Forms.TextBox()
        Me.Tx_AU2_2 = New System.Windows.Forms.TextBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Pb5 = New System.Windows.Forms.PictureBox()
        Me.Pb4 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pb3 = New System.Windows.Forms.PictureBox()
        Me.Pb2 = New System.Windows.Forms.PictureBox()
        Me.Pb1 = New System.Windows.Forms.PictureBox()
        Me.Bt_PA2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Cb_MF1 = New System.Windows.Forms.CheckBox()
        Me.Tx_AU1_1 = New System.Windows.Forms.TextBox()
        Me.Tx_AU1_2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Pa5 = New System.Windows.Forms.PictureBox()
        Me.Pa4 = New System.Windows.Forms.PictureBox()
        Me.Pa3 = New System.Windows.Forms.PictureBox()
        Me.Pa2 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lb_AU1_1 = New System.Windows.Forms.Label()
        Me.Lb_AU1_2 = New System.Windows.Forms.Label()
        Me.Lb_AU2_1 = New System.Windows.Forms.Label()
        Me.Lb_AU2_2 = New System.Windows.Forms.Label()
        Me.Lb_MF1 = New System.Windows.Forms.Label()
        Me.Lb_MF2 = New System.Windows.Forms.Label()
        Me.Lb_PA1_1 = New System.Windows.Forms.Label()
        Me.Lb_PA1_2 = New System.Windows.Forms.Label()
        Me.Lb_PF2 = New System.Windows.Forms.Label()
        Me.Lb_PU1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pa1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Pb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.Pa5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pa4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pa3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pa2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bt_sport
        '
        Me.Bt_sport.Location = New System.Drawing.Point(2, 2)
        Me.Bt_sport.Name = "Bt_sport"
        Me.Bt_sport.Size = New System.Drawing.Size(46, 46)
        Me.Bt_sport.TabIndex = 0
        Me.Bt_sport.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(50, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(70, 40)
        Me.ListBox1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Bt_sport)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Controls.Add(Me.PB_R)
        Me.Panel1.Controls.Add(Me.PB_F)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(210, 50)
        Me.Panel1.TabIndex = 3
        '
        'PB_R
        '
        Me.PB_R.Location = New System.Drawing.Point(166, 5)
        Me.PB_R.Name = "PB_R"
        Me.PB_R.Size = New System.Drawing.Size(42, 42)
        Me.PB_R.TabIndex = 5
        Me.PB_R.TabStop = False
        '
        'PB_F
        '
        Me.PB_F.Location = New System.Drawing.Point(124, 5)
        Me.PB_F.Name = "PB_F"
        Me.PB_F.Size = New System.Drawing.Size(42, 42)
        Me.PB_F.TabIndex = 5
        Me.PB_F.TabStop = False
        '
        'PB03
        '
        Me.PB03.Location = New System.Drawing.Point(0, 66)
        Me.PB03.Name = "PB03"
        Me.PB03.Size = New System.Drawing.Size(60, 80)
        Me.PB03.TabIndex = 5
        Me.PB03.TabStop = False
        '
        'PB02
        '
        Me.PB02.Location = New System.Drawing.Point(60, 66)
        Me.PB02.Name = "PB02"
        Me.PB02.Size = New System.Drawing.Size(60, 80)
        Me.PB02.TabIndex = 5
        Me.PB02.TabStop = False
        '
        'PB01
        '
        Me.PB01.Location = New System.Drawing.Point(120, 66)
        Me.PB01.Name = "PB01"
        Me.PB01.Size = New System.Drawing.Size(60, 80)
        Me.PB01.TabIndex = 5
        Me.PB01.TabStop = False
        '
        'PB00
        '
        Me.PB00.Location = New System.Drawing.Point(180, 66)
        Me.PB00.Name = "PB00"
        Me.PB00.Size = New System.Drawing.Size(30, 80)
        Me.PB00.TabIndex = 5
        Me.PB00.TabStop = False
        '
        'Bt_powU
        '
        Me.Bt_powU.Location = New System.Drawing.Point(0, 146)
        Me.Bt_powU.Name = "Bt_powU"
        Me.Bt_powU.Size = New System.Drawing.Size(105, 40)
        Me.Bt_powU.TabIndex = 6
        Me.Bt_powU.Text = "加　速"
        Me.Bt_powU.UseVisualStyleBackColor = True
        '
        'Bt_powS
        '
        Me.Bt_powS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bt_powS.Location = New System.Drawing.Point(105, 146)
        Me.Bt_powS.Name = "Bt_powS"
        Me.Bt_powS.Size = New System.Drawing.Size(105, 40)
        Me.Bt_powS.TabIndex = 6
        Me.Bt_powS.Text = "停　止"
        Me.Bt_powS.UseVisualStyleBackColor = False
        '
        'Bt_powD
        '
        Me.Bt_powD.Location = New System.Drawing.Point(0, 186)
        Me.Bt_powD.Name = "Bt_powD"
        Me.Bt_powD.Size = New System.Drawing.Size(105, 40)
        Me.Bt_powD.TabIndex = 6
        Me.Bt_powD.Text = "減　速"
        Me.Bt_powD.UseVisualStyleBackColor = True
        '
        'Bt_powK
        '
        Me.Bt_powK.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Bt_powK.Location = New System.Drawing.Point(105, 186)
        Me.Bt_powK.Name = "Bt_powK"
        Me.Bt_powK.Size = New System.Drawing.Size(105, 40)
        Me.Bt_powK.TabIndex = 6
        Me.Bt_powK.Text = "前進・後退"
        Me.Bt_powK.UseVisualStyleBackColor = False
        '
        'Lb1_a
        '
        Me.Lb1_a.AutoSize = True
        Me.Lb1_a.Location = New System.Drawing.Point(5, 173)
        Me.Lb1_a.Name = "Lb1_a"
        Me.Lb1_a.Size = New System.Drawing.Size(17, 12)
        Me.Lb1_a.TabIndex = 7
        Me.Lb1_a.Text = "1a"
        '
        'Lb_powU
        '
        Me.Lb_powU.AutoSize = True
        Me.Lb_powU.Location = New System.Drawing.Point(20, 173)
        Me.Lb_powU.Name = "Lb_powU"
        Me.Lb_powU.Size = New System.Drawing.Size(33, 12)
        Me.Lb_powU.TabIndex = 7
        Me.Lb_powU.Text = "powU"
        '
        'Timer1
        '
        '
        'Lb_powD
        '
        Me.Lb_powD.AutoSize = True
        Me.Lb_powD.Location = New System.Drawing.Point(50, 173)
        Me.Lb_powD.Name = "Lb_powD"
        Me.Lb_powD.Size = New System.Drawing.Size(33, 12)
        Me.Lb_powD.TabIndex = 7
        Me.Lb_powD.Text = "powD"
        '
        'Lb_powS
        '
        Me.Lb_powS.AutoSize = True
        Me.Lb_powS.Location = New System.Drawing.Point(20, 185)
        Me.Lb_powS.Name = "Lb_powS"
        Me.Lb_powS.Size = New System.Drawing.Size(32, 12)
        Me.Lb_powS.TabIndex = 7
        Me.Lb_powS.Text = "powS"
        '
        'Lb_FR
        '
        Me.Lb_FR.AutoSize = True
        Me.Lb_FR.Location = New System.Drawing.Point(150, 173)
        Me.Lb_FR.Name = "Lb_FR"
        Me.Lb_FR.Size = New System.Drawing.Size(20, 12)
        Me.Lb_FR.TabIndex = 7
        Me.Lb_FR.Text = "FR"
        '
        'TB_Z0
        '
        Me.TB_Z0.Location = New System.Drawing.Point(183, 67)
        Me.TB_Z0.Name = "TB_Z0"
        Me.TB_Z0.Size = New System.Drawing.Size(24, 19)
        Me.TB_Z0.TabIndex = 8
        Me.TB_Z0.Text = "2"
        Me.TB_Z0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_Z1
        '
        Me.TB_Z1.Location = New System.Drawing.Point(183, 87)
        Me.TB_Z1.Name = "TB_Z1"
        Me.TB_Z1.Size = New System.Drawing.Size(23, 19)
        Me.TB_Z1.TabIndex = 8
        Me.TB_Z1.Text = "0"
        Me.TB_Z1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lb_Z0
        '
        Me.Lb_Z0.AutoSize = True
        Me.Lb_Z0.Location = New System.Drawing.Point(110, 173)
        Me.Lb_Z0.Name = "Lb_Z0"
        Me.Lb_Z0.Size = New System.Drawing.Size(18, 12)
        Me.Lb_Z0.TabIndex = 7
        Me.Lb_Z0.Text = "Z0"
        '
        'Lb_Z1
        '
        Me.Lb_Z1.AutoSize = True
        Me.Lb_Z1.Location = New System.Drawing.Point(130, 173)
        Me.Lb_Z1.Name = "Lb_Z1"
        Me.Lb_Z1.Size = New System.Drawing.Size(18, 12)
        Me.Lb_Z1.TabIndex = 7
        Me.Lb_Z1.Text = "Z1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(287, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "運転アプリ (A3.0)　　JALRAZO"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'Lb_com1
        '
        Me.Lb_com1.AutoSize = True
        Me.Lb_com1.Location = New System.Drawing.Point(2, 200)
        Me.Lb_com1.Name = "Lb_com1"
        Me.Lb_com1.Size = New System.Drawing.Size(32, 12)
        Me.Lb_com1.TabIndex = 10
        Me.Lb_com1.Text = "com1"
        '
        'Lb_com2
        '
        Me.Lb_com2.AutoSize = True
        Me.Lb_com2.Location = New System.Drawing.Point(30, 200)
        Me.Lb_com2.Name = "Lb_com2"
        Me.Lb_com2.Size = New System.Drawing.Size(32, 12)
        Me.Lb_com2.TabIndex = 10
        Me.Lb_com2.Text = "com2"
        '
        'Lb_com3
        '
        Me.Lb_com3.AutoSize = True
        Me.Lb_com3.Location = New System.Drawing.Point(58, 200)
        Me.Lb_com3.Name = "Lb_com3"
        Me.Lb_com3.Size = New System.Drawing.Size(32, 12)
        Me.Lb_com3.TabIndex = 10
        Me.Lb_com3.Text = "com3"
        '
        'Tx_com1
        '
        Me.Tx_com1.BackColor = System.Drawing.Color.White
        Me.Tx_com1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_com1.Location = New System.Drawing.Point(2, 52)
        Me.Tx_com1.Name = "Tx_com1"
        Me.Tx_com1.Size = New System.Drawing.Size(206, 12)
        Me.Tx_com1.TabIndex = 11
        Me.Tx_com1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer3
        '
        '
        'Lb_com4
        '
        Me.Lb_com4.AutoSize = True
        Me.Lb_com4.Location = New System.Drawing.Point(12, 70)
        Me.Lb_com4.Name = "Lb_com4"
        Me.Lb_com4.Size = New System.Drawing.Size(32, 12)
        Me.Lb_com4.TabIndex = 12
        Me.Lb_com4.Text = "com4"
        '
        'Lb_TxM
        '
        Me.Lb_TxM.AutoSize = True
        Me.Lb_TxM.Location = New System.Drawing.Point(17, 82)
        Me.Lb_TxM.Name = "Lb_TxM"
        Me.Lb_TxM.Size = New System.Drawing.Size(27, 12)
        Me.Lb_TxM.TabIndex = 12
        Me.Lb_TxM.Text = "TxM"
        '
        'Lb_Tx1a
        '
        Me.Lb_Tx1a.AutoSize = True
        Me.Lb_Tx1a.Location = New System.Drawing.Point(18, 94)
        Me.Lb_Tx1a.Name = "Lb_Tx1a"
        Me.Lb_Tx1a.Size = New System.Drawing.Size(30, 12)
        Me.Lb_Tx1a.TabIndex = 12
        Me.Lb_Tx1a.Text = "Tx1a"
        '
        'Lb_Tx1b
        '
        Me.Lb_Tx1b.AutoSize = True
        Me.Lb_Tx1b.Location = New System.Drawing.Point(18, 107)
        Me.Lb_Tx1b.Name = "Lb_Tx1b"
        Me.Lb_Tx1b.Size = New System.Drawing.Size(30, 12)
        Me.Lb_Tx1b.TabIndex = 12
        Me.Lb_Tx1b.Text = "Tx1b"
        '
        'Lb_T3a
        '
        Me.Lb_T3a.AutoSize = True
        Me.Lb_T3a.Location = New System.Drawing.Point(18, 119)
        Me.Lb_T3a.Name = "Lb_T3a"
        Me.Lb_T3a.Size = New System.Drawing.Size(24, 12)
        Me.Lb_T3a.TabIndex = 12
        Me.Lb_T3a.Text = "T3a"
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 100
        Me.TrackBar1.Location = New System.Drawing.Point(0, 244)
        Me.TrackBar1.Maximum = 240
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(210, 45)
        Me.TrackBar1.TabIndex = 54
        Me.TrackBar1.TickFrequency = 10
        '
        'Tx_TB1
        '
        Me.Tx_TB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Tx_TB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_TB1.Location = New System.Drawing.Point(2, 230)
        Me.Tx_TB1.Name = "Tx_TB1"
        Me.Tx_TB1.Size = New System.Drawing.Size(80, 12)
        Me.Tx_TB1.TabIndex = 11
        Me.Tx_TB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(99, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "周波数"
        '
        'Tx_TB2
        '
        Me.Tx_TB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Tx_TB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tx_TB2.Location = New System.Drawing.Point(140, 230)
        Me.Tx_TB2.Name = "Tx_TB2"
        Me.Tx_TB2.Size = New System.Drawing.Size(40, 12)
        Me.Tx_TB2.TabIndex = 11
        Me.Tx_TB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lb_TB1
        '
        Me.Lb_TB1.AutoSize = True
        Me.Lb_TB1.Location = New System.Drawing.Point(18, 131)
        Me.Lb_TB1.Name = "Lb_TB1"
        Me.Lb_TB1.Size = New System.Drawing.Size(42, 12)
        Me.Lb_TB1.TabIndex = 12
        Me.Lb_TB1.Text = "Lb_TB1"
        '
        'Bt_PP
        '
        Me.Bt_PP.Location = New System.Drawing.Point(97, 200)
        Me.Bt_PP.Name = "Bt_PP"
        Me.Bt_PP.Size = New System.Drawing.Size(30, 30)
        Me.Bt_PP.TabIndex = 67
        Me.Bt_PP.UseVisualStyleBackColor = True
        '
        'BT_PS
        '
        Me.BT_PS.Location = New System.Drawing.Point(97, 234)
        Me.BT_PS.Name = "BT_PS"
        Me.BT_PS.Size = New System.Drawing.Size(30, 30)
        Me.BT_PS.TabIndex = 67
        Me.BT_PS.UseVisualStyleBackColor = True
        '
        'Bt_PA
        '
        Me.Bt_PA.Location = New System.Drawing.Point(140, 298)
        Me.Bt_PA.Name = "Bt_PA"
        Me.Bt_PA.Size = New System.Drawing.Size(90, 30)
        Me.Bt_PA.TabIndex = 68
        Me.Bt_PA.UseVisualStyleBackColor = True
        '
        'Lb_PA1
        '
        Me.Lb_PA1.AutoSize = True
        Me.Lb_PA1.Location = New System.Drawing.Point(8, 292)
        Me.Lb_PA1.Name = "Lb_PA1"
        Me.Lb_PA1.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PA1.TabIndex = 69
        Me.Lb_PA1.Text = "PA1"
        '
        'Timer5
        '
        '
        'TB_PB1
        '
        Me.TB_PB1.Location = New System.Drawing.Point(5, 4)
        Me.TB_PB1.Name = "TB_PB1"
        Me.TB_PB1.Size = New System.Drawing.Size(23, 19)
        Me.TB_PB1.TabIndex = 8
        Me.TB_PB1.Text = "0"
        Me.TB_PB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_PB2
        '
        Me.TB_PB2.Location = New System.Drawing.Point(5, 27)
        Me.TB_PB2.Name = "TB_PB2"
        Me.TB_PB2.Size = New System.Drawing.Size(23, 19)
        Me.TB_PB2.TabIndex = 8
        Me.TB_PB2.Text = "30"
        Me.TB_PB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_PB3
        '
        Me.TB_PB3.Location = New System.Drawing.Point(5, 50)
        Me.TB_PB3.Name = "TB_PB3"
        Me.TB_PB3.Size = New System.Drawing.Size(23, 19)
        Me.TB_PB3.TabIndex = 8
        Me.TB_PB3.Text = "0"
        Me.TB_PB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lb_PA2
        '
        Me.Lb_PA2.AutoSize = True
        Me.Lb_PA2.Location = New System.Drawing.Point(8, 304)
        Me.Lb_PA2.Name = "Lb_PA2"
        Me.Lb_PA2.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PA2.TabIndex = 69
        Me.Lb_PA2.Text = "PA2"
        '
        'Lb_PA3
        '
        Me.Lb_PA3.AutoSize = True
        Me.Lb_PA3.Location = New System.Drawing.Point(8, 316)
        Me.Lb_PA3.Name = "Lb_PA3"
        Me.Lb_PA3.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PA3.TabIndex = 69
        Me.Lb_PA3.Text = "PA3"
        '
        'Lb_PA4
        '
        Me.Lb_PA4.AutoSize = True
        Me.Lb_PA4.Location = New System.Drawing.Point(40, 292)
        Me.Lb_PA4.Name = "Lb_PA4"
        Me.Lb_PA4.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PA4.TabIndex = 69
        Me.Lb_PA4.Text = "PA4"
        '
        'Lb_PF1
        '
        Me.Lb_PF1.AutoSize = True
        Me.Lb_PF1.Location = New System.Drawing.Point(41, 304)
        Me.Lb_PF1.Name = "Lb_PF1"
        Me.Lb_PF1.Size = New System.Drawing.Size(25, 12)
        Me.Lb_PF1.TabIndex = 69
        Me.Lb_PF1.Text = "PF1"
        '
        'Lb_PB1
        '
        Me.Lb_PB1.AutoSize = True
        Me.Lb_PB1.Location = New System.Drawing.Point(126, 289)
        Me.Lb_PB1.Name = "Lb_PB1"
        Me.Lb_PB1.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PB1.TabIndex = 69
        Me.Lb_PB1.Text = "PB1"
        '
        'Lb_PB2
        '
        Me.Lb_PB2.AutoSize = True
        Me.Lb_PB2.Location = New System.Drawing.Point(149, 289)
        Me.Lb_PB2.Name = "Lb_PB2"
        Me.Lb_PB2.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PB2.TabIndex = 69
        Me.Lb_PB2.Text = "PB2"
        '
        'Lb_PB3
        '
        Me.Lb_PB3.AutoSize = True
        Me.Lb_PB3.Location = New System.Drawing.Point(174, 289)
        Me.Lb_PB3.Name = "Lb_PB3"
        Me.Lb_PB3.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PB3.TabIndex = 69
        Me.Lb_PB3.Text = "PB3"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.DisplayMember = "Name"
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(4, 200)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(91, 64)
        Me.ListBox2.TabIndex = 70
        '
        'Pa1
        '
        Me.Pa1.Location = New System.Drawing.Point(4, 20)
        Me.Pa1.Name = "Pa1"
        Me.Pa1.Size = New System.Drawing.Size(60, 30)
        Me.Pa1.TabIndex = 0
        Me.Pa1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Bt_PA3)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Bt_PA2)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Bt_PA)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(212, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(275, 372)
        Me.Panel2.TabIndex = 71
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.TB_PB3)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.TB_PB2)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.TB_PB1)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(5, 293)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(130, 73)
        Me.Panel6.TabIndex = 76
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(34, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "加減率"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(34, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Pow上限"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Pow下限"
        '
        'Bt_PA3
        '
        Me.Bt_PA3.Location = New System.Drawing.Point(140, 330)
        Me.Bt_PA3.Name = "Bt_PA3"
        Me.Bt_PA3.Size = New System.Drawing.Size(30, 30)
        Me.Bt_PA3.TabIndex = 75
        Me.Bt_PA3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.Cb_MF2)
        Me.Panel4.Controls.Add(Me.Tx_AU2_1)
        Me.Panel4.Controls.Add(Me.Tx_AU2_2)
        Me.Panel4.Controls.Add(Me.ListBox3)
        Me.Panel4.Controls.Add(Me.Pb5)
        Me.Panel4.Controls.Add(Me.Pb4)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Pb3)
        Me.Panel4.Controls.Add(Me.Pb2)
        Me.Panel4.Controls.Add(Me.Pb1)
        Me.Panel4.Location = New System.Drawing.Point(140, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(130, 268)
        Me.Panel4.TabIndex = 73
        '
        'Cb_MF2
        '
        Me.Cb_MF2.AutoSize = True
        Me.Cb_MF2.Location = New System.Drawing.Point(70, 27)
        Me.Cb_MF2.Name = "Cb_MF2"
        Me.Cb_MF2.Size = New System.Drawing.Size(44, 16)
        Me.Cb_MF2.TabIndex = 71
        Me.Cb_MF2.Text = "ナシ"
        Me.Cb_MF2.UseVisualStyleBackColor = True
        '
        'Tx_AU2_1
        '
        Me.Tx_AU2_1.Location = New System.Drawing.Point(70, 95)
        Me.Tx_AU2_1.Name = "Tx_AU2_1"
        Me.Tx_AU2_1.Size = New System.Drawing.Size(40, 19)
        Me.Tx_AU2_1.TabIndex = 2
        Me.Tx_AU2_1.Text = "10"
        Me.Tx_AU2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tx_AU2_2
        '
        Me.Tx_AU2_2.Location = New System.Drawing.Point(70, 165)
        Me.Tx_AU2_2.Name = "Tx_AU2_2"
        Me.Tx_AU2_2.Size = New System.Drawing.Size(40, 19)
        Me.Tx_AU2_2.TabIndex = 2
        Me.Tx_AU2_2.Text = "10"
        Me.Tx_AU2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.DisplayMember = "Name"
        Me.ListBox3.ItemHeight = 12
        Me.ListBox3.Location = New System.Drawing.Point(4, 200)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(91, 64)
        Me.ListBox3.TabIndex = 70
        '
        'Pb5
        '
        Me.Pb5.Location = New System.Drawing.Point(4, 160)
        Me.Pb5.Name = "Pb5"
        Me.Pb5.Size = New System.Drawing.Size(60, 30)
        Me.Pb5.TabIndex = 0
        Me.Pb5.TabStop = False
        '
        'Pb4
        '
        Me.Pb4.Location = New System.Drawing.Point(4, 125)
        Me.Pb4.Name = "Pb4"
        Me.Pb4.Size = New System.Drawing.Size(60, 30)
        Me.Pb4.TabIndex = 0
        Me.Pb4.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(80, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "x100ms"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(80, 115)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "x100ms"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "区間２"
        '
        'Pb3
        '
        Me.Pb3.Location = New System.Drawing.Point(4, 90)
        Me.Pb3.Name = "Pb3"
        Me.Pb3.Size = New System.Drawing.Size(60, 30)
        Me.Pb3.TabIndex = 0
        Me.Pb3.TabStop = False
        '
        'Pb2
        '
        Me.Pb2.Location = New System.Drawing.Point(4, 55)
        Me.Pb2.Name = "Pb2"
        Me.Pb2.Size = New System.Drawing.Size(60, 30)
        Me.Pb2.TabIndex = 0
        Me.Pb2.TabStop = False
        '
        'Pb1
        '
        Me.Pb1.Location = New System.Drawing.Point(4, 20)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(60, 30)
        Me.Pb1.TabIndex = 0
        Me.Pb1.TabStop = False
        '
        'Bt_PA2
        '
        Me.Bt_PA2.Location = New System.Drawing.Point(240, 298)
        Me.Bt_PA2.Name = "Bt_PA2"
        Me.Bt_PA2.Size = New System.Drawing.Size(30, 30)
        Me.Bt_PA2.TabIndex = 74
        Me.Bt_PA2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.Cb_MF1)
        Me.Panel3.Controls.Add(Me.Tx_AU1_1)
        Me.Panel3.Controls.Add(Me.Tx_AU1_2)
        Me.Panel3.Controls.Add(Me.ListBox2)
        Me.Panel3.Controls.Add(Me.BT_PS)
        Me.Panel3.Controls.Add(Me.Bt_PP)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Pa5)
        Me.Panel3.Controls.Add(Me.Pa4)
        Me.Panel3.Controls.Add(Me.Pa3)
        Me.Panel3.Controls.Add(Me.Pa2)
        Me.Panel3.Controls.Add(Me.Pa1)
        Me.Panel3.Location = New System.Drawing.Point(5, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(130, 268)
        Me.Panel3.TabIndex = 72
        '
        'Cb_MF1
        '
        Me.Cb_MF1.AutoSize = True
        Me.Cb_MF1.Location = New System.Drawing.Point(70, 27)
        Me.Cb_MF1.Name = "Cb_MF1"
        Me.Cb_MF1.Size = New System.Drawing.Size(44, 16)
        Me.Cb_MF1.TabIndex = 71
        Me.Cb_MF1.Text = "ナシ"
        Me.Cb_MF1.UseVisualStyleBackColor = True
        '
        'Tx_AU1_1
        '
        Me.Tx_AU1_1.Location = New System.Drawing.Point(70, 95)
        Me.Tx_AU1_1.Name = "Tx_AU1_1"
        Me.Tx_AU1_1.Size = New System.Drawing.Size(40, 19)
        Me.Tx_AU1_1.TabIndex = 2
        Me.Tx_AU1_1.Text = "10"
        Me.Tx_AU1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tx_AU1_2
        '
        Me.Tx_AU1_2.Location = New System.Drawing.Point(70, 165)
        Me.Tx_AU1_2.Name = "Tx_AU1_2"
        Me.Tx_AU1_2.Size = New System.Drawing.Size(40, 19)
        Me.Tx_AU1_2.TabIndex = 2
        Me.Tx_AU1_2.Text = "10"
        Me.Tx_AU1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(80, 115)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 12)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "x100ms"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(80, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "x100ms"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "区間１"
        '
        'Pa5
        '
        Me.Pa5.Location = New System.Drawing.Point(4, 160)
        Me.Pa5.Name = "Pa5"
        Me.Pa5.Size = New System.Drawing.Size(60, 30)
        Me.Pa5.TabIndex = 0
        Me.Pa5.TabStop = False
        '
        'Pa4
        '
        Me.Pa4.Location = New System.Drawing.Point(4, 125)
        Me.Pa4.Name = "Pa4"
        Me.Pa4.Size = New System.Drawing.Size(60, 30)
        Me.Pa4.TabIndex = 0
        Me.Pa4.TabStop = False
        '
        'Pa3
        '
        Me.Pa3.Location = New System.Drawing.Point(4, 90)
        Me.Pa3.Name = "Pa3"
        Me.Pa3.Size = New System.Drawing.Size(60, 30)
        Me.Pa3.TabIndex = 0
        Me.Pa3.TabStop = False
        '
        'Pa2
        '
        Me.Pa2.Location = New System.Drawing.Point(4, 55)
        Me.Pa2.Name = "Pa2"
        Me.Pa2.Size = New System.Drawing.Size(60, 30)
        Me.Pa2.TabIndex = 0
        Me.Pa2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "自動運転モード"
        '
        'Lb_AU1_1
        '
        Me.Lb_AU1_1.AutoSize = True
        Me.Lb_AU1_1.Location = New System.Drawing.Point(126, 304)
        Me.Lb_AU1_1.Name = "Lb_AU1_1"
        Me.Lb_AU1_1.Size = New System.Drawing.Size(37, 12)
        Me.Lb_AU1_1.TabIndex = 69
        Me.Lb_AU1_1.Text = "AU1_1"
        '
        'Lb_AU1_2
        '
        Me.Lb_AU1_2.AutoSize = True
        Me.Lb_AU1_2.Location = New System.Drawing.Point(126, 316)
        Me.Lb_AU1_2.Name = "Lb_AU1_2"
        Me.Lb_AU1_2.Size = New System.Drawing.Size(37, 12)
        Me.Lb_AU1_2.TabIndex = 69
        Me.Lb_AU1_2.Text = "AU1_2"
        '
        'Lb_AU2_1
        '
        Me.Lb_AU2_1.AutoSize = True
        Me.Lb_AU2_1.Location = New System.Drawing.Point(126, 328)
        Me.Lb_AU2_1.Name = "Lb_AU2_1"
        Me.Lb_AU2_1.Size = New System.Drawing.Size(37, 12)
        Me.Lb_AU2_1.TabIndex = 69
        Me.Lb_AU2_1.Text = "AU2_1"
        '
        'Lb_AU2_2
        '
        Me.Lb_AU2_2.AutoSize = True
        Me.Lb_AU2_2.Location = New System.Drawing.Point(126, 340)
        Me.Lb_AU2_2.Name = "Lb_AU2_2"
        Me.Lb_AU2_2.Size = New System.Drawing.Size(37, 12)
        Me.Lb_AU2_2.TabIndex = 69
        Me.Lb_AU2_2.Text = "AU2_2"
        '
        'Lb_MF1
        '
        Me.Lb_MF1.AutoSize = True
        Me.Lb_MF1.Location = New System.Drawing.Point(126, 356)
        Me.Lb_MF1.Name = "Lb_MF1"
        Me.Lb_MF1.Size = New System.Drawing.Size(27, 12)
        Me.Lb_MF1.TabIndex = 69
        Me.Lb_MF1.Text = "MF1"
        '
        'Lb_MF2
        '
        Me.Lb_MF2.AutoSize = True
        Me.Lb_MF2.Location = New System.Drawing.Point(126, 370)
        Me.Lb_MF2.Name = "Lb_MF2"
        Me.Lb_MF2.Size = New System.Drawing.Size(27, 12)
        Me.Lb_MF2.TabIndex = 69
        Me.Lb_MF2.Text = "MF2"
        '
        'Lb_PA1_1
        '
        Me.Lb_PA1_1.AutoSize = True
        Me.Lb_PA1_1.Location = New System.Drawing.Point(8, 338)
        Me.Lb_PA1_1.Name = "Lb_PA1_1"
        Me.Lb_PA1_1.Size = New System.Drawing.Size(36, 12)
        Me.Lb_PA1_1.TabIndex = 69
        Me.Lb_PA1_1.Text = "PA1_1"
        '
        'Lb_PA1_2
        '
        Me.Lb_PA1_2.AutoSize = True
        Me.Lb_PA1_2.Location = New System.Drawing.Point(8, 350)
        Me.Lb_PA1_2.Name = "Lb_PA1_2"
        Me.Lb_PA1_2.Size = New System.Drawing.Size(36, 12)
        Me.Lb_PA1_2.TabIndex = 69
        Me.Lb_PA1_2.Text = "PA1_2"
        '
        'Lb_PF2
        '
        Me.Lb_PF2.AutoSize = True
        Me.Lb_PF2.Location = New System.Drawing.Point(41, 316)
        Me.Lb_PF2.Name = "Lb_PF2"
        Me.Lb_PF2.Size = New System.Drawing.Size(25, 12)
        Me.Lb_PF2.TabIndex = 69
        Me.Lb_PF2.Text = "PF2"
        '
        'Lb_PU1
        '
        Me.Lb_PU1.AutoSize = True
        Me.Lb_PU1.Location = New System.Drawing.Point(41, 328)
        Me.Lb_PU1.Name = "Lb_PU1"
        Me.Lb_PU1.Size = New System.Drawing.Size(26, 12)
        Me.Lb_PU1.TabIndex = 69
        Me.Lb_PU1.Text = "PU1"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(7, 289)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(193, 98)
        Me.Panel5.TabIndex = 72
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(487, 391)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Lb_PB3)
        Me.Controls.Add(Me.Lb_PB2)
        Me.Controls.Add(Me.Lb_MF2)
        Me.Controls.Add(Me.Lb_MF1)
        Me.Controls.Add(Me.Lb_AU2_2)
        Me.Controls.Add(Me.Lb_AU2_1)
        Me.Controls.Add(Me.Lb_AU1_2)
        Me.Controls.Add(Me.Lb_AU1_1)
        Me.Controls.Add(Me.Lb_PB1)
        Me.Controls.Add(Me.Lb_PU1)
        Me.Controls.Add(Me.Lb_PF2)
        Me.Controls.Add(Me.Lb_PF1)
        Me.Controls.Add(Me.Lb_PA4)
        Me.Controls.Add(Me.Lb_PA3)
        Me.Controls.Add(Me.Lb_PA2)
        Me.Controls.Add(Me.Lb_PA1_2)
        Me.Controls.Add(Me.Lb_PA1_1)
        Me.Controls.Add(Me.Lb_PA1)
        Me.Controls.Add(Me.PB03)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.Lb_TB1)
        Me.Controls.Add(Me.Lb_T3a)
        Me.Controls.Add(Me.Lb_Tx1b)
        Me.Controls.Add(Me.Lb_Tx1a)
        Me.Controls.Add(Me.Lb_TxM)
        Me.Controls.Add(Me.Lb_com4)
        Me.Controls.Add(Me.Bt_powD)
        Me.Controls.Add(Me.Bt_powS)
        Me.Controls.Add(Me.Bt_powU)
        Me.Controls.Add(Me.Tx_TB2)
        Me.Controls.Add(Me.Tx_TB1)
        Me.Controls.Add(Me.Tx_com1)
        Me.Controls.Add(Me.Lb_com3)
        Me.Controls.Add(Me.Lb_com2)
        Me.Controls.Add(Me.Lb_com1)
        Me.Controls.Add(Me.Bt_powK)
        Me.Controls.Add(Me.TB_Z1)
        Me.Controls.Add(Me.TB_Z0)
        Me.Controls.Add(Me.Lb_Z1)
        Me.Controls.Add(Me.Lb_Z0)
        Me.Controls.Add(Me.Lb_FR)
        Me.Controls.Add(Me.Lb_powS)
        Me.Controls.Add(Me.Lb_powD)
        Me.Controls.Add(Me.Lb_powU)
        Me.Controls.Add(Me.Lb1_a)
        Me.Controls.Add(Me.PB00)
        Me.Controls.Add(Me.PB01)
        Me.Controls.Add(Me.PB02)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(503, 429)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(503, 429)
        Me.Name = "Form1"
        Me.Text = "運転アプリ (A3.0)"
        Me.Panel1.ResumeLayout(False)
        CType(Me.PB_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pa1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Pb5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Pa5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pa4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pa3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pa2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bt_sport As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PB03 As System.Windows.Forms.PictureBox
    Friend WithEvents PB02 As System.Windows.Forms.PictureBox
    Friend WithEvents PB01 As System.Windows.Forms.PictureBox
    Friend WithEvents PB00 As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_powU As System.Windows.Forms.Button
    Friend WithEvents Bt_powS As System.Windows.Forms.Button
    Friend WithEvents Bt_powD As System.Windows.Forms.Button
    Friend WithEvents Bt_powK As System.Windows.Forms.Button
    Friend WithEvents PB_R As System.Windows.Forms.PictureBox
    Friend WithEvents PB_F As System.Windows.Forms.PictureBox
    Friend WithEvents Lb1_a As System.Windows.Forms.Label
    Friend WithEvents Lb_powU As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lb_powD As System.Windows.Forms.Label
    Friend WithEvents Lb_powS As System.Windows.Forms.Label
    Friend WithEvents Lb_FR As System.Windows.Forms.Label
    Friend WithEvents TB_Z0 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Z1 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_Z0 As System.Windows.Forms.Label
    Friend WithEvents Lb_Z1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Lb_com1 As System.Windows.Forms.Label
    Friend WithEvents Lb_com2 As System.Windows.Forms.Label
    Friend WithEvents Lb_com3 As System.Windows.Forms.Label
    Friend WithEvents Tx_com1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Lb_com4 As System.Windows.Forms.Label
    Friend WithEvents Lb_TxM As System.Windows.Forms.Label
    Friend WithEvents Lb_Tx1a As System.Windows.Forms.Label
    Friend WithEvents Lb_Tx1b As System.Windows.Forms.Label
    Friend WithEvents Lb_T3a As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Tx_TB1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx_TB2 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_TB1 As System.Windows.Forms.Label
    Friend WithEvents Bt_PP As System.Windows.Forms.Button
    Friend WithEvents BT_PS As System.Windows.Forms.Button
    Friend WithEvents Bt_PA As System.Windows.Forms.Button
    Friend WithEvents Lb_PA1 As System.Windows.Forms.Label
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents TB_PB1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_PB2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_PB3 As System.Windows.Forms.TextBox
    Friend WithEvents Lb_PA2 As System.Windows.Forms.Label
    Friend WithEvents Lb_PA3 As System.Windows.Forms.Label
    Friend WithEvents Lb_PA4 As System.Windows.Forms.Label
    Friend WithEvents Lb_PF1 As System.Windows.Forms.Label
    Friend WithEvents Lb_PB1 As System.Windows.Forms.Label
    Friend WithEvents Lb_PB2 As System.Windows.Forms.Label
    Friend WithEvents Lb_PB3 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Pa1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Pb5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents Pa5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pa4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pa3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pa2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Tx_AU1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Tx_AU1_2 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Cb_MF1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Cb_MF2 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx_AU2_1 As System.Windows.Forms.TextBox
    Friend WithEvents Tx_AU2_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lb_AU1_1 As System.Windows.Forms.Label
    Friend WithEvents Lb_AU1_2 As System.Windows.Forms.Label
    Friend WithEvents Lb_AU2_1 As System.Windows.Forms.Label
    Friend WithEvents Lb_AU2_2 As System.Windows.Forms.Label
    Friend WithEvents Lb_MF1 As System.Windows.Forms.Label
    Friend WithEvents Lb_MF2 As System.Windows.Forms.Label
    Friend WithEvents Lb_PA1_1 As System.Windows.Forms.Label
    Friend WithEvents Lb_PA1_2 As System.Windows.Forms.Label
    Friend WithEvents Lb_PF2 As System.Windows.Forms.Label
    Friend WithEvents Bt_PA2 As System.Windows.Forms.Button
    Friend WithEvents Bt_PA3 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Lb_PU1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel

End Class
