<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Label1 = New Label()
        Label2 = New Label()
        Label3 = New Label()
        Label4 = New Label()
        Label5 = New Label()
        Label6 = New Label()
        Label7 = New Label()
        Label8 = New Label()
        Label9 = New Label()
        Depth = New TextBox()
        Wheight1 = New TextBox()
        period1 = New TextBox()
        Freq1 = New TextBox()
        Length1 = New TextBox()
        velocity1 = New TextBox()
        group1 = New TextBox()
        Button1 = New Button()
        Button2 = New Button()
        Button6 = New Button()
        Label10 = New Label()
        Label11 = New Label()
        PictureBox1 = New PictureBox()
        Label13 = New Label()
        Label14 = New Label()
        dToL1 = New TextBox()
        Label15 = New Label()
        Label16 = New Label()
        Label39 = New Label()
        Xdis = New TextBox()
        Timer1 = New Timer(components)
        Label40 = New Label()
        Ydis = New TextBox()
        Label41 = New Label()
        Label42 = New Label()
        Thetaa = New TextBox()
        Phii = New TextBox()
        Label43 = New Label()
        Label44 = New Label()
        Lee = New TextBox()
        Lss = New TextBox()
        Label36 = New Label()
        incident1 = New TextBox()
        Label17 = New Label()
        Wtype = New TextBox()
        Label18 = New Label()
        Label19 = New Label()
        Wheight2 = New TextBox()
        Label20 = New Label()
        incident2 = New TextBox()
        period2 = New TextBox()
        Label21 = New Label()
        Label22 = New Label()
        Label12 = New Label()
        dToL2 = New TextBox()
        Label23 = New Label()
        group2 = New TextBox()
        velocity2 = New TextBox()
        Length2 = New TextBox()
        Freq2 = New TextBox()
        Label24 = New Label()
        Label25 = New Label()
        Label26 = New Label()
        Label27 = New Label()
        Label28 = New Label()
        phasee1 = New TextBox()
        Label29 = New Label()
        phasee2 = New TextBox()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(2, 0)
        Label1.Margin = New Padding(2, 0, 2, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(0, 15)
        Label1.TabIndex = 0
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(55, 37)
        Label2.Margin = New Padding(2, 0, 2, 0)
        Label2.Name = "Label2"
        Label2.Size = New Size(67, 15)
        Label2.TabIndex = 1
        Label2.Text = "水深d(m)="
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Microsoft JhengHei UI", 11F, FontStyle.Bold)
        Label3.Location = New Point(102, -4)
        Label3.Margin = New Padding(2, 0, 2, 0)
        Label3.Name = "Label3"
        Label3.Size = New Size(507, 19)
        Label3.TabIndex = 2
        Label3.Text = "3D正逆規則波組合(短峰波)波動    mitadex    2022/05/05  2026/01/01更新" & vbCrLf
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(0, 74)
        Label4.Margin = New Padding(2, 0, 2, 0)
        Label4.Name = "Label4"
        Label4.Size = New Size(75, 15)
        Label4.TabIndex = 3
        Label4.Text = "波高H1(m)="
        Label4.TextAlign = ContentAlignment.TopCenter
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(2, 102)
        Label5.Margin = New Padding(2, 0, 2, 0)
        Label5.Name = "Label5"
        Label5.Size = New Size(74, 15)
        Label5.TabIndex = 4
        Label5.Text = "週期T1(秒)="
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(437, 57)
        Label6.Margin = New Padding(2, 0, 2, 0)
        Label6.Name = "Label6"
        Label6.Size = New Size(88, 15)
        Label6.TabIndex = 5
        Label6.Text = "波數K1 (1/m)="
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(450, 37)
        Label7.Margin = New Padding(2, 0, 2, 0)
        Label7.Name = "Label7"
        Label7.Size = New Size(75, 15)
        Label7.TabIndex = 6
        Label7.Text = "波長L1(m) ="
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(429, 82)
        Label8.Margin = New Padding(2, 0, 2, 0)
        Label8.Name = "Label8"
        Label8.Size = New Size(97, 15)
        Label8.TabIndex = 7
        Label8.Text = "波速C1(m/sec)="
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(404, 101)
        Label9.Margin = New Padding(2, 0, 2, 0)
        Label9.Name = "Label9"
        Label9.Size = New Size(117, 15)
        Label9.TabIndex = 8
        Label9.Text = "群速度Cg1(m/sec)="
        ' 
        ' Depth
        ' 
        Depth.BackColor = SystemColors.Info
        Depth.Location = New Point(122, 34)
        Depth.Margin = New Padding(2)
        Depth.Name = "Depth"
        Depth.Size = New Size(38, 23)
        Depth.TabIndex = 9
        ' 
        ' Wheight1
        ' 
        Wheight1.BackColor = SystemColors.Info
        Wheight1.Location = New Point(67, 72)
        Wheight1.Margin = New Padding(2)
        Wheight1.Name = "Wheight1"
        Wheight1.Size = New Size(35, 23)
        Wheight1.TabIndex = 10
        ' 
        ' period1
        ' 
        period1.BackColor = SystemColors.Info
        period1.Location = New Point(67, 100)
        period1.Margin = New Padding(2)
        period1.Name = "period1"
        period1.Size = New Size(35, 23)
        period1.TabIndex = 11
        ' 
        ' Freq1
        ' 
        Freq1.Location = New Point(515, 54)
        Freq1.Margin = New Padding(2)
        Freq1.Name = "Freq1"
        Freq1.Size = New Size(57, 23)
        Freq1.TabIndex = 12
        ' 
        ' Length1
        ' 
        Length1.Location = New Point(515, 31)
        Length1.Margin = New Padding(2)
        Length1.Name = "Length1"
        Length1.Size = New Size(57, 23)
        Length1.TabIndex = 13
        ' 
        ' velocity1
        ' 
        velocity1.Location = New Point(515, 78)
        velocity1.Margin = New Padding(2)
        velocity1.Name = "velocity1"
        velocity1.Size = New Size(57, 23)
        velocity1.TabIndex = 14
        ' 
        ' group1
        ' 
        group1.Location = New Point(515, 101)
        group1.Margin = New Padding(2)
        group1.Name = "group1"
        group1.Size = New Size(57, 23)
        group1.TabIndex = 15
        ' 
        ' Button1
        ' 
        Button1.BackColor = SystemColors.GradientActiveCaption
        Button1.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button1.Location = New Point(475, 152)
        Button1.Margin = New Padding(2)
        Button1.Name = "Button1"
        Button1.Size = New Size(73, 22)
        Button1.TabIndex = 16
        Button1.Text = "波浪特性"
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Button2
        ' 
        Button2.BackColor = SystemColors.GradientActiveCaption
        Button2.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button2.ForeColor = SystemColors.ActiveCaptionText
        Button2.Location = New Point(657, 152)
        Button2.Margin = New Padding(2)
        Button2.Name = "Button2"
        Button2.Size = New Size(73, 22)
        Button2.TabIndex = 17
        Button2.Text = "波動顯示"
        Button2.UseVisualStyleBackColor = False
        ' 
        ' Button6
        ' 
        Button6.BackColor = SystemColors.GradientActiveCaption
        Button6.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold Or FontStyle.Italic)
        Button6.Location = New Point(564, 152)
        Button6.Margin = New Padding(2)
        Button6.Name = "Button6"
        Button6.Size = New Size(73, 22)
        Button6.TabIndex = 21
        Button6.Text = "重新輸入"
        Button6.UseVisualStyleBackColor = False
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("Microsoft JhengHei UI", 10F)
        Label10.Location = New Point(122, 16)
        Label10.Margin = New Padding(2, 0, 2, 0)
        Label10.Name = "Label10"
        Label10.Size = New Size(64, 18)
        Label10.TabIndex = 22
        Label10.Text = "輸入條件"
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Font = New Font("Microsoft JhengHei UI", 10F)
        Label11.Location = New Point(389, 16)
        Label11.Margin = New Padding(2, 0, 2, 0)
        Label11.Name = "Label11"
        Label11.Size = New Size(64, 18)
        Label11.TabIndex = 23
        Label11.Text = "計算結果"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.BackColor = SystemColors.Control
        PictureBox1.Location = New Point(46, 203)
        PictureBox1.Margin = New Padding(2)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(636, 391)
        PictureBox1.TabIndex = 25
        PictureBox1.TabStop = False
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label13.Location = New Point(558, 185)
        Label13.Margin = New Padding(2, 0, 2, 0)
        Label13.Name = "Label13"
        Label13.Size = New Size(136, 18)
        Label13.TabIndex = 28
        Label13.Text = "波高對水深放大10倍"
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(420, 123)
        Label14.Margin = New Padding(2, 0, 2, 0)
        Label14.Name = "Label14"
        Label14.Size = New Size(102, 15)
        Label14.TabIndex = 29
        Label14.Text = "水深波長比d/L1="
        ' 
        ' dToL1
        ' 
        dToL1.Location = New Point(515, 125)
        dToL1.Margin = New Padding(2)
        dToL1.Name = "dToL1"
        dToL1.Size = New Size(57, 23)
        dToL1.TabIndex = 30
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label15.Location = New Point(49, 185)
        Label15.Margin = New Padding(2, 0, 2, 0)
        Label15.Name = "Label15"
        Label15.Size = New Size(442, 18)
        Label15.TabIndex = 31
        Label15.Text = "d/L比大於1/2為深海波，介於1/2～1/25間為淺海波，小於1/25為長波"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(26, 190)
        Label16.Margin = New Padding(2, 0, 2, 0)
        Label16.Name = "Label16"
        Label16.Size = New Size(0, 15)
        Label16.TabIndex = 32
        ' 
        ' Label39
        ' 
        Label39.AutoSize = True
        Label39.Location = New Point(207, 33)
        Label39.Margin = New Padding(2, 0, 2, 0)
        Label39.Name = "Label39"
        Label39.Size = New Size(72, 15)
        Label39.TabIndex = 57
        Label39.Text = "網格X間隔="
        ' 
        ' Xdis
        ' 
        Xdis.BackColor = SystemColors.Info
        Xdis.Location = New Point(272, 32)
        Xdis.Margin = New Padding(2)
        Xdis.Name = "Xdis"
        Xdis.Size = New Size(27, 23)
        Xdis.TabIndex = 58
        Xdis.Text = "5"
        ' 
        ' Timer1
        ' 
        ' 
        ' Label40
        ' 
        Label40.AutoSize = True
        Label40.Location = New Point(207, 55)
        Label40.Margin = New Padding(2, 0, 2, 0)
        Label40.Name = "Label40"
        Label40.Size = New Size(71, 15)
        Label40.TabIndex = 59
        Label40.Text = "網格Y間隔="
        ' 
        ' Ydis
        ' 
        Ydis.BackColor = SystemColors.Info
        Ydis.Location = New Point(274, 59)
        Ydis.Margin = New Padding(2)
        Ydis.Name = "Ydis"
        Ydis.Size = New Size(25, 23)
        Ydis.TabIndex = 60
        Ydis.Text = "5"
        ' 
        ' Label41
        ' 
        Label41.AutoSize = True
        Label41.Location = New Point(302, 34)
        Label41.Margin = New Padding(2, 0, 2, 0)
        Label41.Name = "Label41"
        Label41.Size = New Size(72, 15)
        Label41.TabIndex = 61
        Label41.Text = "水平角(。)="
        ' 
        ' Label42
        ' 
        Label42.AutoSize = True
        Label42.Location = New Point(302, 58)
        Label42.Margin = New Padding(2, 0, 2, 0)
        Label42.Name = "Label42"
        Label42.Size = New Size(72, 15)
        Label42.TabIndex = 62
        Label42.Text = "天頂角(。)="
        ' 
        ' Thetaa
        ' 
        Thetaa.BackColor = SystemColors.Info
        Thetaa.Location = New Point(370, 31)
        Thetaa.Margin = New Padding(2)
        Thetaa.Name = "Thetaa"
        Thetaa.Size = New Size(35, 23)
        Thetaa.TabIndex = 63
        Thetaa.Text = "30"
        ' 
        ' Phii
        ' 
        Phii.BackColor = SystemColors.Info
        Phii.Location = New Point(369, 57)
        Phii.Margin = New Padding(2)
        Phii.Name = "Phii"
        Phii.Size = New Size(36, 23)
        Phii.TabIndex = 64
        Phii.Text = "30"
        ' 
        ' Label43
        ' 
        Label43.AutoSize = True
        Label43.Location = New Point(299, 81)
        Label43.Margin = New Padding(2, 0, 2, 0)
        Label43.Name = "Label43"
        Label43.Size = New Size(77, 15)
        Label43.TabIndex = 65
        Label43.Text = "視點距離Le="
        ' 
        ' Label44
        ' 
        Label44.AutoSize = True
        Label44.Location = New Point(301, 106)
        Label44.Margin = New Padding(2, 0, 2, 0)
        Label44.Name = "Label44"
        Label44.Size = New Size(75, 15)
        Label44.TabIndex = 66
        Label44.Text = "透視距離Ls="
        ' 
        ' Lee
        ' 
        Lee.BackColor = SystemColors.Info
        Lee.Location = New Point(370, 82)
        Lee.Margin = New Padding(2)
        Lee.Name = "Lee"
        Lee.Size = New Size(35, 23)
        Lee.TabIndex = 67
        Lee.Text = "1000"
        ' 
        ' Lss
        ' 
        Lss.BackColor = SystemColors.Info
        Lss.Location = New Point(370, 106)
        Lss.Margin = New Padding(2)
        Lss.Name = "Lss"
        Lss.Size = New Size(35, 23)
        Lss.TabIndex = 68
        Lss.Text = "800"
        ' 
        ' Label36
        ' 
        Label36.AutoSize = True
        Label36.Location = New Point(2, 127)
        Label36.Margin = New Padding(2, 0, 2, 0)
        Label36.Name = "Label36"
        Label36.Size = New Size(72, 15)
        Label36.TabIndex = 69
        Label36.Text = "入射角(。)="
        ' 
        ' incident1
        ' 
        incident1.BackColor = SystemColors.Info
        incident1.Location = New Point(69, 127)
        incident1.Margin = New Padding(2)
        incident1.Name = "incident1"
        incident1.Size = New Size(34, 23)
        incident1.TabIndex = 70
        incident1.Text = "30"
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(207, 81)
        Label17.Margin = New Padding(2, 0, 2, 0)
        Label17.Name = "Label17"
        Label17.Size = New Size(70, 15)
        Label17.TabIndex = 71
        Label17.Text = "波形表示  ="
        ' 
        ' Wtype
        ' 
        Wtype.BackColor = SystemColors.Info
        Wtype.Location = New Point(274, 82)
        Wtype.Margin = New Padding(2)
        Wtype.Name = "Wtype"
        Wtype.Size = New Size(25, 23)
        Wtype.TabIndex = 72
        Wtype.Text = "1"
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(224, 96)
        Label18.Margin = New Padding(2, 0, 2, 0)
        Label18.Name = "Label18"
        Label18.Size = New Size(53, 45)
        Label18.TabIndex = 73
        Label18.Text = "1:波峰線" & vbCrLf & "2:波向線" & vbCrLf & "3:網格線"
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(101, 74)
        Label19.Margin = New Padding(2, 0, 2, 0)
        Label19.Name = "Label19"
        Label19.Size = New Size(75, 15)
        Label19.TabIndex = 74
        Label19.Text = "波高H2(m)="
        ' 
        ' Wheight2
        ' 
        Wheight2.BackColor = SystemColors.Info
        Wheight2.Location = New Point(172, 72)
        Wheight2.Margin = New Padding(2)
        Wheight2.Name = "Wheight2"
        Wheight2.Size = New Size(35, 23)
        Wheight2.TabIndex = 75
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(102, 102)
        Label20.Margin = New Padding(2, 0, 2, 0)
        Label20.Name = "Label20"
        Label20.Size = New Size(74, 15)
        Label20.TabIndex = 76
        Label20.Text = "週期T2(秒)="
        ' 
        ' incident2
        ' 
        incident2.BackColor = SystemColors.Info
        incident2.Location = New Point(172, 123)
        incident2.Margin = New Padding(2)
        incident2.Name = "incident2"
        incident2.Size = New Size(35, 23)
        incident2.TabIndex = 79
        incident2.Text = "-30"
        ' 
        ' period2
        ' 
        period2.BackColor = SystemColors.Info
        period2.ForeColor = SystemColors.ControlText
        period2.Location = New Point(172, 97)
        period2.Margin = New Padding(2)
        period2.Name = "period2"
        period2.Size = New Size(35, 23)
        period2.TabIndex = 80
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label21.ForeColor = SystemColors.HotTrack
        Label21.Location = New Point(38, 55)
        Label21.Margin = New Padding(2, 0, 2, 0)
        Label21.Name = "Label21"
        Label21.Size = New Size(50, 18)
        Label21.TabIndex = 81
        Label21.Text = "入射波"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Font = New Font("Microsoft JhengHei UI", 10F, FontStyle.Bold)
        Label22.ForeColor = SystemColors.HotTrack
        Label22.Location = New Point(131, 53)
        Label22.Margin = New Padding(2, 0, 2, 0)
        Label22.Name = "Label22"
        Label22.Size = New Size(50, 18)
        Label22.TabIndex = 82
        Label22.Text = "逆向波"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(102, 128)
        Label12.Margin = New Padding(2, 0, 2, 0)
        Label12.Name = "Label12"
        Label12.Size = New Size(72, 15)
        Label12.TabIndex = 83
        Label12.Text = "逆射角(。)="
        ' 
        ' dToL2
        ' 
        dToL2.Location = New Point(688, 122)
        dToL2.Margin = New Padding(2)
        dToL2.Name = "dToL2"
        dToL2.Size = New Size(57, 23)
        dToL2.TabIndex = 93
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(593, 121)
        Label23.Margin = New Padding(2, 0, 2, 0)
        Label23.Name = "Label23"
        Label23.Size = New Size(102, 15)
        Label23.TabIndex = 92
        Label23.Text = "水深波長比d/L2="
        ' 
        ' group2
        ' 
        group2.Location = New Point(688, 98)
        group2.Margin = New Padding(2)
        group2.Name = "group2"
        group2.Size = New Size(57, 23)
        group2.TabIndex = 91
        ' 
        ' velocity2
        ' 
        velocity2.Location = New Point(688, 75)
        velocity2.Margin = New Padding(2)
        velocity2.Name = "velocity2"
        velocity2.Size = New Size(57, 23)
        velocity2.TabIndex = 90
        ' 
        ' Length2
        ' 
        Length2.Location = New Point(688, 28)
        Length2.Margin = New Padding(2)
        Length2.Name = "Length2"
        Length2.Size = New Size(57, 23)
        Length2.TabIndex = 89
        ' 
        ' Freq2
        ' 
        Freq2.Location = New Point(688, 52)
        Freq2.Margin = New Padding(2)
        Freq2.Name = "Freq2"
        Freq2.Size = New Size(57, 23)
        Freq2.TabIndex = 88
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Location = New Point(577, 98)
        Label24.Margin = New Padding(2, 0, 2, 0)
        Label24.Name = "Label24"
        Label24.Size = New Size(117, 15)
        Label24.TabIndex = 87
        Label24.Text = "群速度Cg2(m/sec)="
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Location = New Point(602, 79)
        Label25.Margin = New Padding(2, 0, 2, 0)
        Label25.Name = "Label25"
        Label25.Size = New Size(97, 15)
        Label25.TabIndex = 86
        Label25.Text = "波速C2(m/sec)="
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Location = New Point(623, 34)
        Label26.Margin = New Padding(2, 0, 2, 0)
        Label26.Name = "Label26"
        Label26.Size = New Size(69, 15)
        Label26.TabIndex = 85
        Label26.Text = "波長2(m) ="
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Location = New Point(610, 54)
        Label27.Margin = New Padding(2, 0, 2, 0)
        Label27.Name = "Label27"
        Label27.Size = New Size(88, 15)
        Label27.TabIndex = 84
        Label27.Text = "波數K2 (1/m)="
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.Location = New Point(0, 152)
        Label28.Margin = New Padding(2, 0, 2, 0)
        Label28.Name = "Label28"
        Label28.Size = New Size(72, 15)
        Label28.TabIndex = 94
        Label28.Text = "相位角(。)="
        ' 
        ' phasee1
        ' 
        phasee1.BackColor = SystemColors.Info
        phasee1.Location = New Point(69, 152)
        phasee1.Margin = New Padding(2)
        phasee1.Name = "phasee1"
        phasee1.Size = New Size(34, 23)
        phasee1.TabIndex = 95
        phasee1.Text = "0"
        ' 
        ' Label29
        ' 
        Label29.AutoSize = True
        Label29.Location = New Point(102, 154)
        Label29.Margin = New Padding(2, 0, 2, 0)
        Label29.Name = "Label29"
        Label29.Size = New Size(72, 15)
        Label29.TabIndex = 96
        Label29.Text = "相位角(。)="
        ' 
        ' phasee2
        ' 
        phasee2.BackColor = SystemColors.Info
        phasee2.Location = New Point(173, 152)
        phasee2.Margin = New Padding(2)
        phasee2.Name = "phasee2"
        phasee2.Size = New Size(34, 23)
        phasee2.TabIndex = 97
        phasee2.Text = "0"
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.ControlLight
        ClientSize = New Size(750, 616)
        Controls.Add(phasee2)
        Controls.Add(Label29)
        Controls.Add(phasee1)
        Controls.Add(Label28)
        Controls.Add(dToL2)
        Controls.Add(Label23)
        Controls.Add(group2)
        Controls.Add(velocity2)
        Controls.Add(Length2)
        Controls.Add(Freq2)
        Controls.Add(Label24)
        Controls.Add(Label25)
        Controls.Add(Label26)
        Controls.Add(Label27)
        Controls.Add(Label12)
        Controls.Add(Label22)
        Controls.Add(Label21)
        Controls.Add(period2)
        Controls.Add(incident2)
        Controls.Add(Label20)
        Controls.Add(Wheight2)
        Controls.Add(Label19)
        Controls.Add(Label18)
        Controls.Add(Wtype)
        Controls.Add(Label17)
        Controls.Add(incident1)
        Controls.Add(Label36)
        Controls.Add(Lss)
        Controls.Add(Lee)
        Controls.Add(Label44)
        Controls.Add(Label43)
        Controls.Add(Phii)
        Controls.Add(Thetaa)
        Controls.Add(Label42)
        Controls.Add(Label41)
        Controls.Add(Ydis)
        Controls.Add(Label40)
        Controls.Add(Xdis)
        Controls.Add(Label39)
        Controls.Add(Label16)
        Controls.Add(Label15)
        Controls.Add(dToL1)
        Controls.Add(Label14)
        Controls.Add(Label13)
        Controls.Add(PictureBox1)
        Controls.Add(Label11)
        Controls.Add(Label10)
        Controls.Add(Button6)
        Controls.Add(Button2)
        Controls.Add(Button1)
        Controls.Add(group1)
        Controls.Add(velocity1)
        Controls.Add(Length1)
        Controls.Add(Freq1)
        Controls.Add(period1)
        Controls.Add(Wheight1)
        Controls.Add(Depth)
        Controls.Add(Label9)
        Controls.Add(Label8)
        Controls.Add(Label7)
        Controls.Add(Label6)
        Controls.Add(Label5)
        Controls.Add(Label4)
        Controls.Add(Label3)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Margin = New Padding(2)
        Name = "Form1"
        Text = "Form1"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Depth As TextBox
    Friend WithEvents Wheight1 As TextBox
    Friend WithEvents period1 As TextBox
    Friend WithEvents Freq1 As TextBox
    Friend WithEvents Length1 As TextBox
    Friend WithEvents velocity1 As TextBox
    Friend WithEvents group1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents dToL1 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Xdis As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label40 As Label
    Friend WithEvents Ydis As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Thetaa As TextBox
    Friend WithEvents Phii As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Lee As TextBox
    Friend WithEvents Lss As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents incident1 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Wtype As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Wheight2 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents incident2 As TextBox
    Friend WithEvents period2 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents dToL2 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents group2 As TextBox
    Friend WithEvents velocity2 As TextBox
    Friend WithEvents Length2 As TextBox
    Friend WithEvents Freq2 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents phasee1 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents phasee2 As TextBox

End Class
