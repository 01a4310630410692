Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblATx11y09 = New System.Windows.Forms.Label()
        Me.lblATx99y09 = New System.Windows.Forms.Label()
        Me.lblATx66y09 = New System.Windows.Forms.Label()
        Me.lblATx33y09 = New System.Windows.Forms.Label()
        Me.lblATx00y09 = New System.Windows.Forms.Label()
        Me.lblATx09y99 = New System.Windows.Forms.Label()
        Me.lblATx09y66 = New System.Windows.Forms.Label()
        Me.lblATx09y33 = New System.Windows.Forms.Label()
        Me.lblATx09y00 = New System.Windows.Forms.Label()
        Me.lblQTx33y03 = New System.Windows.Forms.Label()
        Me.lblQTx22y03 = New System.Windows.Forms.Label()
        Me.lblQTx11y03 = New System.Windows.Forms.Label()
        Me.lblQTx00y03 = New System.Windows.Forms.Label()
        Me.lblQTx03y33 = New System.Windows.Forms.Label()
        Me.lblQTx03y22 = New System.Windows.Forms.Label()
        Me.lblQTx03y11 = New System.Windows.Forms.Label()
        Me.lblQTx03y00 = New System.Windows.Forms.Label()
        Me.lblADTx03y33 = New System.Windows.Forms.Label()
        Me.lblADTx03y22 = New System.Windows.Forms.Label()
        Me.lblADTx03y11 = New System.Windows.Forms.Label()
        Me.lblADTx03y00 = New System.Windows.Forms.Label()
        Me.lblADTx33y03 = New System.Windows.Forms.Label()
        Me.lblADTx22y03 = New System.Windows.Forms.Label()
        Me.lblADTx11y03 = New System.Windows.Forms.Label()
        Me.lblADTx00y03 = New System.Windows.Forms.Label()
        Me.lblQATx33y03 = New System.Windows.Forms.Label()
        Me.lblQATx22y03 = New System.Windows.Forms.Label()
        Me.lblQATx11y03 = New System.Windows.Forms.Label()
        Me.lblQATx00y03 = New System.Windows.Forms.Label()
        Me.lblQATx03y33 = New System.Windows.Forms.Label()
        Me.lblQATx03y22 = New System.Windows.Forms.Label()
        Me.lblQATx03y11 = New System.Windows.Forms.Label()
        Me.lblQATx03y00 = New System.Windows.Forms.Label()
        Me.Label100N = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label105N = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label104N = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label103N = New System.Windows.Forms.Label()
        Me.Label102N = New System.Windows.Forms.Label()
        Me.Label101N = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmd19Check = New System.Windows.Forms.Button()
        Me.cmd01Reidai = New System.Windows.Forms.Button()
        Me.cmd22MakeQuestionM02 = New System.Windows.Forms.Button()
        Me.cmd21MakeQuestionM01 = New System.Windows.Forms.Button()
        Me.cmd23MakeQuestionM04 = New System.Windows.Forms.Button()
        Me.cmd20MakeQuestion00 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmd18Delete = New System.Windows.Forms.Button()
        Me.cmd16Add = New System.Windows.Forms.Button()
        Me.cmd17kaitou = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmd05Japanese = New System.Windows.Forms.Button()
        Me.cmd15Total = New System.Windows.Forms.Button()
        Me.cmd14Block = New System.Windows.Forms.Button()
        Me.cmd13Tate = New System.Windows.Forms.Button()
        Me.cmd12Yoko = New System.Windows.Forms.Button()
        Me.cmd11Kakutei = New System.Windows.Forms.Button()
        Me.cmd04English = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmd03ReStart = New System.Windows.Forms.Button()
        Me.cmd02Start = New System.Windows.Forms.Button()
        Me.cmd10End = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblATx22y09 = New System.Windows.Forms.Label()
        Me.lblATx44y09 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblATx55y09 = New System.Windows.Forms.Label()
        Me.lblATx77y09 = New System.Windows.Forms.Label()
        Me.lblATx88y09 = New System.Windows.Forms.Label()
        Me.lblATx09y11 = New System.Windows.Forms.Label()
        Me.lblATx09y22 = New System.Windows.Forms.Label()
        Me.lblATx09y44 = New System.Windows.Forms.Label()
        Me.lblATx09y55 = New System.Windows.Forms.Label()
        Me.lblATx09y77 = New System.Windows.Forms.Label()
        Me.lblATx09y88 = New System.Windows.Forms.Label()
        Me.txtDataN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblATx11y09
        '
        Me.lblATx11y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx11y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx11y09.Location = New System.Drawing.Point(418, 484)
        Me.lblATx11y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx11y09.Name = "lblATx11y09"
        Me.lblATx11y09.Size = New System.Drawing.Size(1, 362)
        Me.lblATx11y09.TabIndex = 2144
        Me.lblATx11y09.Text = "lblATx11y09"
        '
        'lblATx99y09
        '
        Me.lblATx99y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx99y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx99y09.Location = New System.Drawing.Point(738, 484)
        Me.lblATx99y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx99y09.Name = "lblATx99y09"
        Me.lblATx99y09.Size = New System.Drawing.Size(2, 362)
        Me.lblATx99y09.TabIndex = 2143
        Me.lblATx99y09.Text = "lblATx99y09"
        '
        'lblATx66y09
        '
        Me.lblATx66y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx66y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx66y09.Location = New System.Drawing.Point(618, 484)
        Me.lblATx66y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx66y09.Name = "lblATx66y09"
        Me.lblATx66y09.Size = New System.Drawing.Size(2, 362)
        Me.lblATx66y09.TabIndex = 2142
        Me.lblATx66y09.Text = "lblATx66y09"
        '
        'lblATx33y09
        '
        Me.lblATx33y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx33y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx33y09.Location = New System.Drawing.Point(498, 484)
        Me.lblATx33y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx33y09.Name = "lblATx33y09"
        Me.lblATx33y09.Size = New System.Drawing.Size(2, 362)
        Me.lblATx33y09.TabIndex = 2141
        Me.lblATx33y09.Text = "lblATx33y09"
        '
        'lblATx00y09
        '
        Me.lblATx00y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx00y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx00y09.Location = New System.Drawing.Point(377, 484)
        Me.lblATx00y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx00y09.Name = "lblATx00y09"
        Me.lblATx00y09.Size = New System.Drawing.Size(2, 362)
        Me.lblATx00y09.TabIndex = 2140
        Me.lblATx00y09.Text = "lblATx00y09"
        '
        'lblATx09y99
        '
        Me.lblATx09y99.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y99.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y99.Location = New System.Drawing.Point(377, 844)
        Me.lblATx09y99.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y99.Name = "lblATx09y99"
        Me.lblATx09y99.Size = New System.Drawing.Size(362, 2)
        Me.lblATx09y99.TabIndex = 2139
        Me.lblATx09y99.Text = "lblATx09y99"
        '
        'lblATx09y66
        '
        Me.lblATx09y66.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y66.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y66.Location = New System.Drawing.Point(377, 723)
        Me.lblATx09y66.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y66.Name = "lblATx09y66"
        Me.lblATx09y66.Size = New System.Drawing.Size(362, 2)
        Me.lblATx09y66.TabIndex = 2138
        Me.lblATx09y66.Text = "lblATx09y66"
        '
        'lblATx09y33
        '
        Me.lblATx09y33.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y33.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y33.Location = New System.Drawing.Point(377, 603)
        Me.lblATx09y33.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y33.Name = "lblATx09y33"
        Me.lblATx09y33.Size = New System.Drawing.Size(362, 2)
        Me.lblATx09y33.TabIndex = 2137
        Me.lblATx09y33.Text = "lblATx09y33"
        '
        'lblATx09y00
        '
        Me.lblATx09y00.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y00.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y00.Location = New System.Drawing.Point(377, 483)
        Me.lblATx09y00.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y00.Name = "lblATx09y00"
        Me.lblATx09y00.Size = New System.Drawing.Size(362, 2)
        Me.lblATx09y00.TabIndex = 2136
        Me.lblATx09y00.Text = "lblATx09y00"
        '
        'lblQTx33y03
        '
        Me.lblQTx33y03.BackColor = System.Drawing.Color.Orange
        Me.lblQTx33y03.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx33y03.Location = New System.Drawing.Point(367, 484)
        Me.lblQTx33y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx33y03.Name = "lblQTx33y03"
        Me.lblQTx33y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQTx33y03.TabIndex = 2135
        Me.lblQTx33y03.Text = "lblQTx33y03"
        '
        'lblQTx22y03
        '
        Me.lblQTx22y03.BackColor = System.Drawing.Color.Orange
        Me.lblQTx22y03.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx22y03.Location = New System.Drawing.Point(247, 484)
        Me.lblQTx22y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx22y03.Name = "lblQTx22y03"
        Me.lblQTx22y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQTx22y03.TabIndex = 2134
        Me.lblQTx22y03.Text = "lblQTx22y03"
        '
        'lblQTx11y03
        '
        Me.lblQTx11y03.BackColor = System.Drawing.Color.Orange
        Me.lblQTx11y03.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx11y03.Location = New System.Drawing.Point(128, 484)
        Me.lblQTx11y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx11y03.Name = "lblQTx11y03"
        Me.lblQTx11y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQTx11y03.TabIndex = 2133
        Me.lblQTx11y03.Text = "lblQTx11y03"
        '
        'lblQTx00y03
        '
        Me.lblQTx00y03.BackColor = System.Drawing.Color.Orange
        Me.lblQTx00y03.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx00y03.Location = New System.Drawing.Point(7, 484)
        Me.lblQTx00y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx00y03.Name = "lblQTx00y03"
        Me.lblQTx00y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQTx00y03.TabIndex = 2132
        Me.lblQTx00y03.Text = "lblQTx00y03"
        '
        'lblQTx03y33
        '
        Me.lblQTx03y33.BackColor = System.Drawing.Color.Orange
        Me.lblQTx03y33.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx03y33.Location = New System.Drawing.Point(7, 844)
        Me.lblQTx03y33.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx03y33.Name = "lblQTx03y33"
        Me.lblQTx03y33.Size = New System.Drawing.Size(362, 2)
        Me.lblQTx03y33.TabIndex = 2131
        Me.lblQTx03y33.Text = "lblQTx03y33"
        '
        'lblQTx03y22
        '
        Me.lblQTx03y22.BackColor = System.Drawing.Color.Orange
        Me.lblQTx03y22.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx03y22.Location = New System.Drawing.Point(7, 723)
        Me.lblQTx03y22.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx03y22.Name = "lblQTx03y22"
        Me.lblQTx03y22.Size = New System.Drawing.Size(362, 2)
        Me.lblQTx03y22.TabIndex = 2130
        Me.lblQTx03y22.Text = "lblQTx03y22"
        '
        'lblQTx03y11
        '
        Me.lblQTx03y11.BackColor = System.Drawing.Color.Orange
        Me.lblQTx03y11.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx03y11.Location = New System.Drawing.Point(7, 603)
        Me.lblQTx03y11.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx03y11.Name = "lblQTx03y11"
        Me.lblQTx03y11.Size = New System.Drawing.Size(362, 2)
        Me.lblQTx03y11.TabIndex = 2129
        Me.lblQTx03y11.Text = "lblQTx03y11"
        '
        'lblQTx03y00
        '
        Me.lblQTx03y00.BackColor = System.Drawing.Color.Orange
        Me.lblQTx03y00.ForeColor = System.Drawing.Color.Orange
        Me.lblQTx03y00.Location = New System.Drawing.Point(7, 483)
        Me.lblQTx03y00.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQTx03y00.Name = "lblQTx03y00"
        Me.lblQTx03y00.Size = New System.Drawing.Size(362, 2)
        Me.lblQTx03y00.TabIndex = 2128
        Me.lblQTx03y00.Text = "lblQTx03y00"
        '
        'lblADTx03y33
        '
        Me.lblADTx03y33.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y33.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y33.Location = New System.Drawing.Point(377, 456)
        Me.lblADTx03y33.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx03y33.Name = "lblADTx03y33"
        Me.lblADTx03y33.Size = New System.Drawing.Size(362, 2)
        Me.lblADTx03y33.TabIndex = 2127
        Me.lblADTx03y33.Text = "lblADTx03y33"
        '
        'lblADTx03y22
        '
        Me.lblADTx03y22.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y22.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y22.Location = New System.Drawing.Point(377, 335)
        Me.lblADTx03y22.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx03y22.Name = "lblADTx03y22"
        Me.lblADTx03y22.Size = New System.Drawing.Size(362, 2)
        Me.lblADTx03y22.TabIndex = 2126
        Me.lblADTx03y22.Text = "lblADTx03y22"
        '
        'lblADTx03y11
        '
        Me.lblADTx03y11.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y11.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y11.Location = New System.Drawing.Point(377, 215)
        Me.lblADTx03y11.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx03y11.Name = "lblADTx03y11"
        Me.lblADTx03y11.Size = New System.Drawing.Size(362, 2)
        Me.lblADTx03y11.TabIndex = 2125
        Me.lblADTx03y11.Text = "lblADTx03y11"
        '
        'lblADTx03y00
        '
        Me.lblADTx03y00.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y00.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx03y00.Location = New System.Drawing.Point(378, 95)
        Me.lblADTx03y00.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx03y00.Name = "lblADTx03y00"
        Me.lblADTx03y00.Size = New System.Drawing.Size(362, 2)
        Me.lblADTx03y00.TabIndex = 2124
        Me.lblADTx03y00.Text = "lblADTx03y00"
        '
        'lblADTx33y03
        '
        Me.lblADTx33y03.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx33y03.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx33y03.Location = New System.Drawing.Point(738, 95)
        Me.lblADTx33y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx33y03.Name = "lblADTx33y03"
        Me.lblADTx33y03.Size = New System.Drawing.Size(2, 362)
        Me.lblADTx33y03.TabIndex = 2123
        Me.lblADTx33y03.Text = "lblADTx33y03"
        '
        'lblADTx22y03
        '
        Me.lblADTx22y03.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx22y03.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx22y03.Location = New System.Drawing.Point(618, 95)
        Me.lblADTx22y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx22y03.Name = "lblADTx22y03"
        Me.lblADTx22y03.Size = New System.Drawing.Size(2, 361)
        Me.lblADTx22y03.TabIndex = 2122
        Me.lblADTx22y03.Text = "lblADTx22y03"
        '
        'lblADTx11y03
        '
        Me.lblADTx11y03.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx11y03.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx11y03.Location = New System.Drawing.Point(498, 95)
        Me.lblADTx11y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx11y03.Name = "lblADTx11y03"
        Me.lblADTx11y03.Size = New System.Drawing.Size(2, 361)
        Me.lblADTx11y03.TabIndex = 2121
        Me.lblADTx11y03.Text = "lblADTx11y03"
        '
        'lblADTx00y03
        '
        Me.lblADTx00y03.BackColor = System.Drawing.Color.DeepPink
        Me.lblADTx00y03.ForeColor = System.Drawing.Color.DeepPink
        Me.lblADTx00y03.Location = New System.Drawing.Point(377, 95)
        Me.lblADTx00y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblADTx00y03.Name = "lblADTx00y03"
        Me.lblADTx00y03.Size = New System.Drawing.Size(2, 361)
        Me.lblADTx00y03.TabIndex = 2120
        Me.lblADTx00y03.Text = "Label4"
        '
        'lblQATx33y03
        '
        Me.lblQATx33y03.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx33y03.Location = New System.Drawing.Point(368, 95)
        Me.lblQATx33y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx33y03.Name = "lblQATx33y03"
        Me.lblQATx33y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQATx33y03.TabIndex = 2119
        Me.lblQATx33y03.Text = "Label4"
        '
        'lblQATx22y03
        '
        Me.lblQATx22y03.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx22y03.Location = New System.Drawing.Point(248, 95)
        Me.lblQATx22y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx22y03.Name = "lblQATx22y03"
        Me.lblQATx22y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQATx22y03.TabIndex = 2118
        Me.lblQATx22y03.Text = "lblQATx22y03"
        '
        'lblQATx11y03
        '
        Me.lblQATx11y03.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx11y03.Location = New System.Drawing.Point(128, 95)
        Me.lblQATx11y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx11y03.Name = "lblQATx11y03"
        Me.lblQATx11y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQATx11y03.TabIndex = 2117
        Me.lblQATx11y03.Text = "lblQATx11y03"
        '
        'lblQATx00y03
        '
        Me.lblQATx00y03.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx00y03.Location = New System.Drawing.Point(7, 96)
        Me.lblQATx00y03.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx00y03.Name = "lblQATx00y03"
        Me.lblQATx00y03.Size = New System.Drawing.Size(2, 362)
        Me.lblQATx00y03.TabIndex = 2116
        Me.lblQATx00y03.Text = "lblQATx00y03"
        '
        'lblQATx03y33
        '
        Me.lblQATx03y33.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx03y33.Location = New System.Drawing.Point(8, 456)
        Me.lblQATx03y33.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx03y33.Name = "lblQATx03y33"
        Me.lblQATx03y33.Size = New System.Drawing.Size(362, 2)
        Me.lblQATx03y33.TabIndex = 2115
        Me.lblQATx03y33.Text = "lblQATx03y33"
        '
        'lblQATx03y22
        '
        Me.lblQATx03y22.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx03y22.Location = New System.Drawing.Point(8, 335)
        Me.lblQATx03y22.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx03y22.Name = "lblQATx03y22"
        Me.lblQATx03y22.Size = New System.Drawing.Size(362, 2)
        Me.lblQATx03y22.TabIndex = 2114
        Me.lblQATx03y22.Text = "lblQATx03y22"
        '
        'lblQATx03y11
        '
        Me.lblQATx03y11.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx03y11.Location = New System.Drawing.Point(8, 215)
        Me.lblQATx03y11.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx03y11.Name = "lblQATx03y11"
        Me.lblQATx03y11.Size = New System.Drawing.Size(362, 2)
        Me.lblQATx03y11.TabIndex = 2113
        Me.lblQATx03y11.Text = "lblQATx03y11"
        '
        'lblQATx03y00
        '
        Me.lblQATx03y00.BackColor = System.Drawing.Color.DarkSlateGray
        Me.lblQATx03y00.Location = New System.Drawing.Point(8, 95)
        Me.lblQATx03y00.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQATx03y00.Name = "lblQATx03y00"
        Me.lblQATx03y00.Size = New System.Drawing.Size(362, 2)
        Me.lblQATx03y00.TabIndex = 2112
        Me.lblQATx03y00.Text = "lblQATx03y00"
        '
        'Label100N
        '
        Me.Label100N.AutoSize = True
        Me.Label100N.Location = New System.Drawing.Point(746, 108)
        Me.Label100N.Name = "Label100N"
        Me.Label100N.Size = New System.Drawing.Size(56, 12)
        Me.Label100N.TabIndex = 2111
        Me.Label100N.Text = "Question#"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(808, 108)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(50, 12)
        Me.Label100.TabIndex = 2110
        Me.Label100.Text = "Label100"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label105.Location = New System.Drawing.Point(676, 849)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(63, 14)
        Me.Label105.TabIndex = 2109
        Me.Label105.Text = "Label105"
        '
        'Label105N
        '
        Me.Label105N.AutoSize = True
        Me.Label105N.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label105N.Location = New System.Drawing.Point(585, 849)
        Me.Label105N.Name = "Label105N"
        Me.Label105N.Size = New System.Drawing.Size(91, 14)
        Me.Label105N.TabIndex = 2108
        Me.Label105N.Text = "TateChangeNo"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label104.Location = New System.Drawing.Point(516, 849)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(63, 14)
        Me.Label104.TabIndex = 2107
        Me.Label104.Text = "Label104"
        '
        'Label104N
        '
        Me.Label104N.AutoSize = True
        Me.Label104N.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label104N.Location = New System.Drawing.Point(415, 850)
        Me.Label104N.Name = "Label104N"
        Me.Label104N.Size = New System.Drawing.Size(98, 14)
        Me.Label104N.TabIndex = 2106
        Me.Label104N.Text = " YokoChangeNo"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label103.Location = New System.Drawing.Point(347, 849)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(63, 14)
        Me.Label103.TabIndex = 2105
        Me.Label103.Text = "Label103"
        '
        'Label103N
        '
        Me.Label103N.AutoSize = True
        Me.Label103N.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label103N.Location = New System.Drawing.Point(280, 850)
        Me.Label103N.Name = "Label103N"
        Me.Label103N.Size = New System.Drawing.Size(70, 14)
        Me.Label103N.TabIndex = 2104
        Me.Label103N.Text = "ReverseNo"
        '
        'Label102N
        '
        Me.Label102N.AutoSize = True
        Me.Label102N.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label102N.Location = New System.Drawing.Point(158, 850)
        Me.Label102N.Name = "Label102N"
        Me.Label102N.Size = New System.Drawing.Size(49, 14)
        Me.Label102N.TabIndex = 2103
        Me.Label102N.Text = "SpinNo"
        '
        'Label101N
        '
        Me.Label101N.AutoSize = True
        Me.Label101N.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label101N.Location = New System.Drawing.Point(1, 849)
        Me.Label101N.Name = "Label101N"
        Me.Label101N.Size = New System.Drawing.Size(91, 14)
        Me.Label101N.TabIndex = 2102
        Me.Label101N.Text = "OriginQuesNo"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label102.Location = New System.Drawing.Point(211, 849)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(63, 14)
        Me.Label102.TabIndex = 2101
        Me.Label102.Text = "Label102"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 10.0!)
        Me.Label101.Location = New System.Drawing.Point(89, 849)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(63, 14)
        Me.Label101.TabIndex = 2100
        Me.Label101.Text = "Label101"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.25!)
        Me.Label17.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label17.Location = New System.Drawing.Point(10, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 15)
        Me.Label17.TabIndex = 2099
        Me.Label17.Text = "Label17"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(753, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 12)
        Me.Label5.TabIndex = 2098
        Me.Label5.Text = "計算の進行状況"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Aqua
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Violet
        Me.ProgressBar1.Location = New System.Drawing.Point(746, 40)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBar1.TabIndex = 2097
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(576, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 12)
        Me.Label2.TabIndex = 2096
        Me.Label2.Text = "Copyright © 2012 Mr.Example All Rights Reserved."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.25!)
        Me.Label16.ForeColor = System.Drawing.Color.DeepPink
        Me.Label16.Location = New System.Drawing.Point(10, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 15)
        Me.Label16.TabIndex = 2095
        Me.Label16.Text = "Label16"
        '
        'cmd19Check
        '
        Me.cmd19Check.BackColor = System.Drawing.Color.Yellow
        Me.cmd19Check.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd19Check.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd19Check.Location = New System.Drawing.Point(746, 676)
        Me.cmd19Check.Name = "cmd19Check"
        Me.cmd19Check.Size = New System.Drawing.Size(81, 25)
        Me.cmd19Check.TabIndex = 19
        Me.cmd19Check.Text = "チェック"
        Me.cmd19Check.UseVisualStyleBackColor = True
        '
        'cmd01Reidai
        '
        Me.cmd01Reidai.AutoSize = True
        Me.cmd01Reidai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd01Reidai.BackColor = System.Drawing.Color.Yellow
        Me.cmd01Reidai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd01Reidai.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd01Reidai.Location = New System.Drawing.Point(746, 76)
        Me.cmd01Reidai.Name = "cmd01Reidai"
        Me.cmd01Reidai.Size = New System.Drawing.Size(97, 25)
        Me.cmd01Reidai.TabIndex = 0
        Me.cmd01Reidai.Text = "例題ロード"
        Me.cmd01Reidai.UseVisualStyleBackColor = True
        '
        'cmd22MakeQuestionM02
        '
        Me.cmd22MakeQuestionM02.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd22MakeQuestionM02.BackColor = System.Drawing.Color.Lime
        Me.cmd22MakeQuestionM02.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd22MakeQuestionM02.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 9.0!)
        Me.cmd22MakeQuestionM02.Location = New System.Drawing.Point(746, 795)
        Me.cmd22MakeQuestionM02.Name = "cmd22MakeQuestionM02"
        Me.cmd22MakeQuestionM02.Size = New System.Drawing.Size(147, 22)
        Me.cmd22MakeQuestionM02.TabIndex = 22
        Me.cmd22MakeQuestionM02.Text = "問題作成トライM02(RND)"
        Me.cmd22MakeQuestionM02.UseVisualStyleBackColor = True
        '
        'cmd21MakeQuestionM01
        '
        Me.cmd21MakeQuestionM01.AutoSize = True
        Me.cmd21MakeQuestionM01.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd21MakeQuestionM01.BackColor = System.Drawing.Color.Lime
        Me.cmd21MakeQuestionM01.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd21MakeQuestionM01.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 9.0!)
        Me.cmd21MakeQuestionM01.Location = New System.Drawing.Point(746, 708)
        Me.cmd21MakeQuestionM01.Name = "cmd21MakeQuestionM01"
        Me.cmd21MakeQuestionM01.Size = New System.Drawing.Size(117, 22)
        Me.cmd21MakeQuestionM01.TabIndex = 21
        Me.cmd21MakeQuestionM01.Text = "問題作成トライM01"
        Me.cmd21MakeQuestionM01.UseVisualStyleBackColor = True
        '
        'cmd23MakeQuestionM04
        '
        Me.cmd23MakeQuestionM04.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd23MakeQuestionM04.BackColor = System.Drawing.Color.Lime
        Me.cmd23MakeQuestionM04.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd23MakeQuestionM04.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 9.0!)
        Me.cmd23MakeQuestionM04.Location = New System.Drawing.Point(746, 823)
        Me.cmd23MakeQuestionM04.Name = "cmd23MakeQuestionM04"
        Me.cmd23MakeQuestionM04.Size = New System.Drawing.Size(147, 22)
        Me.cmd23MakeQuestionM04.TabIndex = 23
        Me.cmd23MakeQuestionM04.Text = "問題作成トライM04(Seq)"
        Me.cmd23MakeQuestionM04.UseVisualStyleBackColor = True
        '
        'cmd20MakeQuestion00
        '
        Me.cmd20MakeQuestion00.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd20MakeQuestion00.BackColor = System.Drawing.Color.Lime
        Me.cmd20MakeQuestion00.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd20MakeQuestion00.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 9.0!)
        Me.cmd20MakeQuestion00.Location = New System.Drawing.Point(746, 736)
        Me.cmd20MakeQuestion00.Name = "cmd20MakeQuestion00"
        Me.cmd20MakeQuestion00.Size = New System.Drawing.Size(141, 22)
        Me.cmd20MakeQuestion00.TabIndex = 20
        Me.cmd20MakeQuestion00.Text = "問題作成トライ00(RND)"
        Me.cmd20MakeQuestion00.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.25!)
        Me.Label15.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label15.Location = New System.Drawing.Point(10, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 15)
        Me.Label15.TabIndex = 2088
        Me.Label15.Text = "Label15"
        '
        'cmd18Delete
        '
        Me.cmd18Delete.BackColor = System.Drawing.Color.Yellow
        Me.cmd18Delete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd18Delete.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd18Delete.Location = New System.Drawing.Point(746, 636)
        Me.cmd18Delete.Name = "cmd18Delete"
        Me.cmd18Delete.Size = New System.Drawing.Size(49, 25)
        Me.cmd18Delete.TabIndex = 18
        Me.cmd18Delete.Text = "消去"
        Me.cmd18Delete.UseVisualStyleBackColor = True
        '
        'cmd16Add
        '
        Me.cmd16Add.AutoSize = True
        Me.cmd16Add.BackColor = System.Drawing.Color.Lime
        Me.cmd16Add.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd16Add.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd16Add.Location = New System.Drawing.Point(746, 556)
        Me.cmd16Add.Name = "cmd16Add"
        Me.cmd16Add.Size = New System.Drawing.Size(49, 25)
        Me.cmd16Add.TabIndex = 16
        Me.cmd16Add.Text = "追加"
        Me.cmd16Add.UseVisualStyleBackColor = False
        '
        'cmd17kaitou
        '
        Me.cmd17kaitou.BackColor = System.Drawing.Color.Yellow
        Me.cmd17kaitou.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd17kaitou.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd17kaitou.Location = New System.Drawing.Point(746, 596)
        Me.cmd17kaitou.Name = "cmd17kaitou"
        Me.cmd17kaitou.Size = New System.Drawing.Size(49, 25)
        Me.cmd17kaitou.TabIndex = 17
        Me.cmd17kaitou.Text = "解答"
        Me.cmd17kaitou.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.25!)
        Me.Label9.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label9.Location = New System.Drawing.Point(10, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(415, 15)
        Me.Label9.TabIndex = 2084
        Me.Label9.Text = "[例題作成]をclick or 問題を入力後[スタート]をclick!"
        '
        'cmd05Japanese
        '
        Me.cmd05Japanese.AutoSize = True
        Me.cmd05Japanese.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd05Japanese.BackColor = System.Drawing.Color.Yellow
        Me.cmd05Japanese.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd05Japanese.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd05Japanese.Location = New System.Drawing.Point(746, 256)
        Me.cmd05Japanese.Name = "cmd05Japanese"
        Me.cmd05Japanese.Size = New System.Drawing.Size(65, 25)
        Me.cmd05Japanese.TabIndex = 5
        Me.cmd05Japanese.Text = "日本語"
        Me.cmd05Japanese.UseVisualStyleBackColor = True
        '
        'cmd15Total
        '
        Me.cmd15Total.AutoSize = True
        Me.cmd15Total.BackColor = System.Drawing.Color.Yellow
        Me.cmd15Total.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd15Total.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd15Total.Location = New System.Drawing.Point(746, 516)
        Me.cmd15Total.Name = "cmd15Total"
        Me.cmd15Total.Size = New System.Drawing.Size(57, 25)
        Me.cmd15Total.TabIndex = 15
        Me.cmd15Total.Text = "Total"
        Me.cmd15Total.UseVisualStyleBackColor = True
        '
        'cmd14Block
        '
        Me.cmd14Block.AutoSize = True
        Me.cmd14Block.BackColor = System.Drawing.Color.Yellow
        Me.cmd14Block.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd14Block.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd14Block.Location = New System.Drawing.Point(746, 476)
        Me.cmd14Block.Name = "cmd14Block"
        Me.cmd14Block.Size = New System.Drawing.Size(57, 25)
        Me.cmd14Block.TabIndex = 14
        Me.cmd14Block.Text = "Block"
        Me.cmd14Block.UseVisualStyleBackColor = True
        '
        'cmd13Tate
        '
        Me.cmd13Tate.AutoSize = True
        Me.cmd13Tate.BackColor = System.Drawing.Color.Yellow
        Me.cmd13Tate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd13Tate.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd13Tate.Location = New System.Drawing.Point(746, 436)
        Me.cmd13Tate.Name = "cmd13Tate"
        Me.cmd13Tate.Size = New System.Drawing.Size(62, 25)
        Me.cmd13Tate.TabIndex = 13
        Me.cmd13Tate.Text = "縦"
        Me.cmd13Tate.UseVisualStyleBackColor = True
        '
        'cmd12Yoko
        '
        Me.cmd12Yoko.AutoSize = True
        Me.cmd12Yoko.BackColor = System.Drawing.Color.Yellow
        Me.cmd12Yoko.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd12Yoko.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd12Yoko.Location = New System.Drawing.Point(746, 396)
        Me.cmd12Yoko.Name = "cmd12Yoko"
        Me.cmd12Yoko.Size = New System.Drawing.Size(62, 25)
        Me.cmd12Yoko.TabIndex = 12
        Me.cmd12Yoko.Text = "横"
        Me.cmd12Yoko.UseVisualStyleBackColor = True
        '
        'cmd11Kakutei
        '
        Me.cmd11Kakutei.AutoSize = True
        Me.cmd11Kakutei.BackColor = System.Drawing.Color.Yellow
        Me.cmd11Kakutei.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd11Kakutei.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd11Kakutei.Location = New System.Drawing.Point(746, 356)
        Me.cmd11Kakutei.Name = "cmd11Kakutei"
        Me.cmd11Kakutei.Size = New System.Drawing.Size(56, 25)
        Me.cmd11Kakutei.TabIndex = 11
        Me.cmd11Kakutei.Text = "確定"
        Me.cmd11Kakutei.UseVisualStyleBackColor = True
        '
        'cmd04English
        '
        Me.cmd04English.AutoSize = True
        Me.cmd04English.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd04English.BackColor = System.Drawing.Color.Yellow
        Me.cmd04English.FlatAppearance.BorderColor = System.Drawing.Color.Olive
        Me.cmd04English.FlatAppearance.BorderSize = 2
        Me.cmd04English.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd04English.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd04English.Location = New System.Drawing.Point(746, 216)
        Me.cmd04English.Name = "cmd04English"
        Me.cmd04English.Size = New System.Drawing.Size(73, 25)
        Me.cmd04English.TabIndex = 4
        Me.cmd04English.Text = "English"
        Me.cmd04English.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 12.0!)
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(380, 464)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(304, 16)
        Me.Label8.TabIndex = 2076
        Me.Label8.Text = "分析データ表示テーブル(Analyze Table)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Orange
        Me.Label7.Location = New System.Drawing.Point(10, 464)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(264, 16)
        Me.Label7.TabIndex = 2075
        Me.Label7.Text = "問題表示テーブル(Question Table)"
        '
        'cmd03ReStart
        '
        Me.cmd03ReStart.AutoSize = True
        Me.cmd03ReStart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd03ReStart.BackColor = System.Drawing.Color.Yellow
        Me.cmd03ReStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd03ReStart.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd03ReStart.Location = New System.Drawing.Point(746, 176)
        Me.cmd03ReStart.Name = "cmd03ReStart"
        Me.cmd03ReStart.Size = New System.Drawing.Size(97, 25)
        Me.cmd03ReStart.TabIndex = 3
        Me.cmd03ReStart.Text = "再スタート"
        Me.cmd03ReStart.UseVisualStyleBackColor = True
        '
        'cmd02Start
        '
        Me.cmd02Start.AutoSize = True
        Me.cmd02Start.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd02Start.BackColor = System.Drawing.Color.Yellow
        Me.cmd02Start.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd02Start.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd02Start.Location = New System.Drawing.Point(746, 136)
        Me.cmd02Start.Name = "cmd02Start"
        Me.cmd02Start.Size = New System.Drawing.Size(81, 25)
        Me.cmd02Start.TabIndex = 1
        Me.cmd02Start.Text = "スタート"
        Me.cmd02Start.UseVisualStyleBackColor = True
        '
        'cmd10End
        '
        Me.cmd10End.AutoSize = True
        Me.cmd10End.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd10End.BackColor = System.Drawing.Color.Aqua
        Me.cmd10End.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmd10End.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 11.0!)
        Me.cmd10End.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd10End.Location = New System.Drawing.Point(746, 296)
        Me.cmd10End.Name = "cmd10End"
        Me.cmd10End.Size = New System.Drawing.Size(49, 25)
        Me.cmd10End.TabIndex = 10
        Me.cmd10End.Text = "終了"
        Me.cmd10End.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DeepPink
        Me.Label3.Location = New System.Drawing.Point(380, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 16)
        Me.Label3.TabIndex = 2071
        Me.Label3.Text = "次に追加する値の表示兼入力テーブル(Add Table)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("HG創英角ｺﾞｼｯｸUB", 12.0!)
        Me.Label1.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label1.Location = New System.Drawing.Point(10, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(312, 16)
        Me.Label1.TabIndex = 2070
        Me.Label1.Text = "問題表示兼回答入力テーブル(Q＆A Table)"
        '
        'lblATx22y09
        '
        Me.lblATx22y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx22y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx22y09.Location = New System.Drawing.Point(458, 484)
        Me.lblATx22y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx22y09.Name = "lblATx22y09"
        Me.lblATx22y09.Size = New System.Drawing.Size(1, 362)
        Me.lblATx22y09.TabIndex = 2148
        Me.lblATx22y09.Text = "lblATx22y09"
        '
        'lblATx44y09
        '
        Me.lblATx44y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx44y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx44y09.Location = New System.Drawing.Point(538, 484)
        Me.lblATx44y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx44y09.Name = "lblATx44y09"
        Me.lblATx44y09.Size = New System.Drawing.Size(1, 362)
        Me.lblATx44y09.TabIndex = 2149
        Me.lblATx44y09.Text = "lblATx44y09"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.SteelBlue
        Me.Label21.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label21.Location = New System.Drawing.Point(32736, 484)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(1, 362)
        Me.Label21.TabIndex = 2150
        Me.Label21.Text = "Label21"
        '
        'lblATx55y09
        '
        Me.lblATx55y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx55y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx55y09.Location = New System.Drawing.Point(578, 484)
        Me.lblATx55y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx55y09.Name = "lblATx55y09"
        Me.lblATx55y09.Size = New System.Drawing.Size(1, 362)
        Me.lblATx55y09.TabIndex = 2151
        Me.lblATx55y09.Text = "lblATx55y09"
        '
        'lblATx77y09
        '
        Me.lblATx77y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx77y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx77y09.Location = New System.Drawing.Point(658, 484)
        Me.lblATx77y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx77y09.Name = "lblATx77y09"
        Me.lblATx77y09.Size = New System.Drawing.Size(1, 362)
        Me.lblATx77y09.TabIndex = 2152
        Me.lblATx77y09.Text = "lblATx77y09"
        '
        'lblATx88y09
        '
        Me.lblATx88y09.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx88y09.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx88y09.Location = New System.Drawing.Point(698, 484)
        Me.lblATx88y09.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx88y09.Name = "lblATx88y09"
        Me.lblATx88y09.Size = New System.Drawing.Size(1, 362)
        Me.lblATx88y09.TabIndex = 2153
        Me.lblATx88y09.Text = "lblATx88y09"
        '
        'lblATx09y11
        '
        Me.lblATx09y11.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y11.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y11.Location = New System.Drawing.Point(378, 524)
        Me.lblATx09y11.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y11.Name = "lblATx09y11"
        Me.lblATx09y11.Size = New System.Drawing.Size(362, 1)
        Me.lblATx09y11.TabIndex = 2154
        Me.lblATx09y11.Text = "lblATx09y11"
        '
        'lblATx09y22
        '
        Me.lblATx09y22.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y22.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y22.Location = New System.Drawing.Point(378, 564)
        Me.lblATx09y22.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y22.Name = "lblATx09y22"
        Me.lblATx09y22.Size = New System.Drawing.Size(362, 1)
        Me.lblATx09y22.TabIndex = 2155
        Me.lblATx09y22.Text = "lblATx09y22"
        '
        'lblATx09y44
        '
        Me.lblATx09y44.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y44.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y44.Location = New System.Drawing.Point(376, 646)
        Me.lblATx09y44.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y44.Name = "lblATx09y44"
        Me.lblATx09y44.Size = New System.Drawing.Size(362, 1)
        Me.lblATx09y44.TabIndex = 2156
        Me.lblATx09y44.Text = "lblATx09y44"
        '
        'lblATx09y55
        '
        Me.lblATx09y55.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y55.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y55.Location = New System.Drawing.Point(379, 686)
        Me.lblATx09y55.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y55.Name = "lblATx09y55"
        Me.lblATx09y55.Size = New System.Drawing.Size(362, 1)
        Me.lblATx09y55.TabIndex = 2157
        Me.lblATx09y55.Text = "lblATx09y55"
        '
        'lblATx09y77
        '
        Me.lblATx09y77.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y77.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y77.Location = New System.Drawing.Point(376, 764)
        Me.lblATx09y77.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y77.Name = "lblATx09y77"
        Me.lblATx09y77.Size = New System.Drawing.Size(362, 1)
        Me.lblATx09y77.TabIndex = 2158
        Me.lblATx09y77.Text = "lblATx09y77"
        '
        'lblATx09y88
        '
        Me.lblATx09y88.BackColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y88.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblATx09y88.Location = New System.Drawing.Point(376, 804)
        Me.lblATx09y88.Margin = New System.Windows.Forms.Padding(0)
        Me.lblATx09y88.Name = "lblATx09y88"
        Me.lblATx09y88.Size = New System.Drawing.Size(362, 1)
        Me.lblATx09y88.TabIndex = 2159
        Me.lblATx09y88.Text = "lblATx09y88"
        '
        'txtDataN
        '
        Me.txtDataN.Location = New System.Drawing.Point(850, 760)
        Me.txtDataN.Name = "txtDataN"
        Me.txtDataN.Size = New System.Drawing.Size(36, 19)
        Me.txtDataN.TabIndex = 2160
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(796, 762)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 12)
        Me.Label4.TabIndex = 2161
        Me.Label4.Text = "データ数"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 864)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDataN)
        Me.Controls.Add(Me.lblATx09y88)
        Me.Controls.Add(Me.lblATx09y77)
        Me.Controls.Add(Me.lblATx09y55)
        Me.Controls.Add(Me.lblATx09y44)
        Me.Controls.Add(Me.lblATx09y22)
        Me.Controls.Add(Me.lblATx09y11)
        Me.Controls.Add(Me.lblATx88y09)
        Me.Controls.Add(Me.lblATx77y09)
        Me.Controls.Add(Me.lblATx55y09)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblATx44y09)
        Me.Controls.Add(Me.lblATx22y09)
        Me.Controls.Add(Me.lblATx11y09)
        Me.Controls.Add(Me.lblATx99y09)
        Me.Controls.Add(Me.lblATx66y09)
        Me.Controls.Add(Me.lblATx33y09)
        Me.Controls.Add(Me.lblATx00y09)
        Me.Controls.Add(Me.lblATx09y99)
        Me.Controls.Add(Me.lblATx09y66)
        Me.Controls.Add(Me.lblATx09y33)
        Me.Controls.Add(Me.lblATx09y00)
        Me.Controls.Add(Me.lblQTx33y03)
        Me.Controls.Add(Me.lblQTx22y03)
        Me.Controls.Add(Me.lblQTx11y03)
        Me.Controls.Add(Me.lblQTx00y03)
        Me.Controls.Add(Me.lblQTx03y33)
        Me.Controls.Add(Me.lblQTx03y22)
        Me.Controls.Add(Me.lblQTx03y11)
        Me.Controls.Add(Me.lblQTx03y00)
        Me.Controls.Add(Me.lblADTx03y33)
        Me.Controls.Add(Me.lblADTx03y22)
        Me.Controls.Add(Me.lblADTx03y11)
        Me.Controls.Add(Me.lblADTx03y00)
        Me.Controls.Add(Me.lblADTx33y03)
        Me.Controls.Add(Me.lblADTx22y03)
        Me.Controls.Add(Me.lblADTx11y03)
        Me.Controls.Add(Me.lblADTx00y03)
        Me.Controls.Add(Me.lblQATx33y03)
        Me.Controls.Add(Me.lblQATx22y03)
        Me.Controls.Add(Me.lblQATx11y03)
        Me.Controls.Add(Me.lblQATx00y03)
        Me.Controls.Add(Me.lblQATx03y33)
        Me.Controls.Add(Me.lblQATx03y22)
        Me.Controls.Add(Me.lblQATx03y11)
        Me.Controls.Add(Me.lblQATx03y00)
        Me.Controls.Add(Me.Label100N)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.Label105N)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label104N)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label103N)
        Me.Controls.Add(Me.Label102N)
        Me.Controls.Add(Me.Label101N)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmd19Check)
        Me.Controls.Add(Me.cmd01Reidai)
        Me.Controls.Add(Me.cmd22MakeQuestionM02)
        Me.Controls.Add(Me.cmd21MakeQuestionM01)
        Me.Controls.Add(Me.cmd23MakeQuestionM04)
        Me.Controls.Add(Me.cmd20MakeQuestion00)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmd18Delete)
        Me.Controls.Add(Me.cmd16Add)
        Me.Controls.Add(Me.cmd17kaitou)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmd05Japanese)
        Me.Controls.Add(Me.cmd15Total)
        Me.Controls.Add(Me.cmd14Block)
        Me.Controls.Add(Me.cmd13Tate)
        Me.Controls.Add(Me.cmd12Yoko)
        Me.Controls.Add(Me.cmd11Kakutei)
        Me.Controls.Add(Me.cmd04English)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmd03ReStart)
        Me.Controls.Add(Me.cmd02Start)
        Me.Controls.Add(Me.cmd10End)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "ナンバープレース解答作成ソフト Software to solve Number Place step-by-step Ty" & _
            "pe Ver 1.003"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblATx11y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx99y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx66y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx33y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx00y09 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y99 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y66 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y33 As System.Windows.Forms.Label
    Friend WithEvents lblATx09y00 As System.Windows.Forms.Label
    Friend WithEvents lblQTx33y03 As System.Windows.Forms.Label
    Friend WithEvents lblQTx22y03 As System.Windows.Forms.Label
    Friend WithEvents lblQTx11y03 As System.Windows.Forms.Label
    Friend WithEvents lblQTx00y03 As System.Windows.Forms.Label
    Friend WithEvents lblQTx03y33 As System.Windows.Forms.Label
    Friend WithEvents lblQTx03y22 As System.Windows.Forms.Label
    Friend WithEvents lblQTx03y11 As System.Windows.Forms.Label
    Friend WithEvents lblQTx03y00 As System.Windows.Forms.Label
    Friend WithEvents lblADTx03y33 As System.Windows.Forms.Label
    Friend WithEvents lblADTx03y22 As System.Windows.Forms.Label
    Friend WithEvents lblADTx03y11 As System.Windows.Forms.Label
    Friend WithEvents lblADTx03y00 As System.Windows.Forms.Label
    Friend WithEvents lblADTx33y03 As System.Windows.Forms.Label
    Friend WithEvents lblADTx22y03 As System.Windows.Forms.Label
    Friend WithEvents lblADTx11y03 As System.Windows.Forms.Label
    Friend WithEvents lblADTx00y03 As System.Windows.Forms.Label
    Friend WithEvents lblQATx33y03 As System.Windows.Forms.Label
    Friend WithEvents lblQATx22y03 As System.Windows.Forms.Label
    Friend WithEvents lblQATx11y03 As System.Windows.Forms.Label
    Friend WithEvents lblQATx00y03 As System.Windows.Forms.Label
    Friend WithEvents lblQATx03y33 As System.Windows.Forms.Label
    Friend WithEvents lblQATx03y22 As System.Windows.Forms.Label
    Friend WithEvents lblQATx03y11 As System.Windows.Forms.Label
    Friend WithEvents lblQATx03y00 As System.Windows.Forms.Label
    Friend WithEvents Label100N As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label105N As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label104N As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label103N As System.Windows.Forms.Label
    Friend WithEvents Label102N As System.Windows.Forms.Label
    Friend WithEvents Label101N As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmd19Check As System.Windows.Forms.Button
    Friend WithEvents cmd01Reidai As System.Windows.Forms.Button
    Friend WithEvents cmd22MakeQuestionM02 As System.Windows.Forms.Button
    Friend WithEvents cmd21MakeQuestionM01 As System.Windows.Forms.Button
    Friend WithEvents cmd23MakeQuestionM04 As System.Windows.Forms.Button
    Friend WithEvents cmd20MakeQuestion00 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmd18Delete As System.Windows.Forms.Button
    Friend WithEvents cmd16Add As System.Windows.Forms.Button
    Friend WithEvents cmd17kaitou As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmd05Japanese As System.Windows.Forms.Button
    Friend WithEvents cmd15Total As System.Windows.Forms.Button
    Friend WithEvents cmd14Block As System.Windows.Forms.Button
    Friend WithEvents cmd13Tate As System.Windows.Forms.Button
    Friend WithEvents cmd12Yoko As System.Windows.Forms.Button
    Friend WithEvents cmd11Kakutei As System.Windows.Forms.Button
    Friend WithEvents cmd04English As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
