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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.srednia_prognoz = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.srednia_danych = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ipw = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._IE = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Theil = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.theil1 = New System.Windows.Forms.Label()
        Me.s_bezdaszka = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.s_zdaszkiem = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.theil2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ry = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.theil3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.wynik = New System.Windows.Forms.Label()
        Me.proctheil1 = New System.Windows.Forms.Label()
        Me.proctheil2 = New System.Windows.Forms.Label()
        Me.proctheil3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pierTheila = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.przebl = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(485, 447)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 13)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "okres ex-ante = okres prognozy"
        '
        'srednia_prognoz
        '
        Me.srednia_prognoz.AutoSize = True
        Me.srednia_prognoz.Location = New System.Drawing.Point(628, 71)
        Me.srednia_prognoz.Name = "srednia_prognoz"
        Me.srednia_prognoz.Size = New System.Drawing.Size(13, 13)
        Me.srednia_prognoz.TabIndex = 112
        Me.srednia_prognoz.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(485, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Średnia prognoz wygasłych:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(488, 38)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox1.TabIndex = 110
        Me.CheckBox1.Text = "Zachowaj ""Dane"""
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(485, 462)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(196, 13)
        Me.Label9.TabIndex = 114
        Me.Label9.Text = "okres ex-pos = okres prognozy wygasłej"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(687, 454)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(232, 18)
        Me.LinkLabel1.TabIndex = 109
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://www.forecast-tools.example"
        '
        'srednia_danych
        '
        Me.srednia_danych.AutoSize = True
        Me.srednia_danych.Location = New System.Drawing.Point(609, 95)
        Me.srednia_danych.Name = "srednia_danych"
        Me.srednia_danych.Size = New System.Drawing.Size(13, 13)
        Me.srednia_danych.TabIndex = 107
        Me.srednia_danych.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(485, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 13)
        Me.Label8.TabIndex = 106
        Me.Label8.Text = "Średnia prognozowanej:"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column5, Me.Column3, Me.Column6, Me.Column4})
        Me.DataGridView2.Location = New System.Drawing.Point(488, 262)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(496, 173)
        Me.DataGridView2.TabIndex = 105
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Model"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Theil (I)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'Column5
        '
        Me.Column5.HeaderText = "Przeciętny błąd %"
        Me.Column5.Name = "Column5"
        '
        'Column3
        '
        Me.Column3.HeaderText = "I1"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 50
        '
        'Column6
        '
        Me.Column6.HeaderText = "I2"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "I3"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 50
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(479, 166)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(179, 53)
        Me.Button3.TabIndex = 104
        Me.Button3.Text = "∨∨ Zapisz ∨∨"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ipw
        '
        Me.ipw.AutoSize = True
        Me.ipw.Location = New System.Drawing.Point(629, 143)
        Me.ipw.Name = "ipw"
        Me.ipw.Size = New System.Drawing.Size(13, 13)
        Me.ipw.TabIndex = 103
        Me.ipw.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(485, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "Ilość prognoz wygasłych:"
        '
        '_IE
        '
        Me._IE.AutoSize = True
        Me._IE.Location = New System.Drawing.Point(577, 117)
        Me._IE.Name = "_IE"
        Me._IE.Size = New System.Drawing.Size(13, 13)
        Me._IE.TabIndex = 101
        Me._IE.Text = "0"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(487, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 95
        Me.Button2.Text = "Zeruj"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(485, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "Ilość elementów:"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 10)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(461, 465)
        Me.DataGridView1.TabIndex = 93
        '
        'Column1
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.HeaderText = "Dane"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column2.HeaderText = "Prognozy"
        Me.Column2.Name = "Column2"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(568, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 94
        Me.Button1.Text = "Oblicz"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Theil
        '
        Me.Theil.AutoSize = True
        Me.Theil.Location = New System.Drawing.Point(852, 117)
        Me.Theil.Name = "Theil"
        Me.Theil.Size = New System.Drawing.Size(13, 13)
        Me.Theil.TabIndex = 117
        Me.Theil.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(708, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 13)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Współczynnik Theila ( I^2):"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(796, 143)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "1.)  I1^2:"
        '
        'theil1
        '
        Me.theil1.AutoSize = True
        Me.theil1.Location = New System.Drawing.Point(852, 143)
        Me.theil1.Name = "theil1"
        Me.theil1.Size = New System.Drawing.Size(13, 13)
        Me.theil1.TabIndex = 119
        Me.theil1.Text = "0"
        '
        's_bezdaszka
        '
        Me.s_bezdaszka.AutoSize = True
        Me.s_bezdaszka.Location = New System.Drawing.Point(728, 9)
        Me.s_bezdaszka.Name = "s_bezdaszka"
        Me.s_bezdaszka.Size = New System.Drawing.Size(13, 13)
        Me.s_bezdaszka.TabIndex = 123
        Me.s_bezdaszka.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(683, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "S :"
        '
        's_zdaszkiem
        '
        Me.s_zdaszkiem.AutoSize = True
        Me.s_zdaszkiem.Location = New System.Drawing.Point(728, 33)
        Me.s_zdaszkiem.Name = "s_zdaszkiem"
        Me.s_zdaszkiem.Size = New System.Drawing.Size(13, 13)
        Me.s_zdaszkiem.TabIndex = 121
        Me.s_zdaszkiem.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(683, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 13)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "S^:"
        '
        'theil2
        '
        Me.theil2.AutoSize = True
        Me.theil2.Location = New System.Drawing.Point(852, 165)
        Me.theil2.Name = "theil2"
        Me.theil2.Size = New System.Drawing.Size(13, 13)
        Me.theil2.TabIndex = 125
        Me.theil2.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(796, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 124
        Me.Label7.Text = "2.)  I2^2:"
        '
        'ry
        '
        Me.ry.AutoSize = True
        Me.ry.Location = New System.Drawing.Point(728, 56)
        Me.ry.Name = "ry"
        Me.ry.Size = New System.Drawing.Size(13, 13)
        Me.ry.TabIndex = 127
        Me.ry.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(683, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 126
        Me.Label13.Text = "r:"
        '
        'theil3
        '
        Me.theil3.AutoSize = True
        Me.theil3.Location = New System.Drawing.Point(852, 184)
        Me.theil3.Name = "theil3"
        Me.theil3.Size = New System.Drawing.Size(13, 13)
        Me.theil3.TabIndex = 129
        Me.theil3.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(796, 184)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 128
        Me.Label14.Text = "3.)  I3^2:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(699, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 131
        Me.Label3.Text = "Suma sładników 1.)+2.)+3.) ="
        '
        'wynik
        '
        Me.wynik.AutoSize = True
        Me.wynik.Location = New System.Drawing.Point(852, 206)
        Me.wynik.Name = "wynik"
        Me.wynik.Size = New System.Drawing.Size(13, 13)
        Me.wynik.TabIndex = 137
        Me.wynik.Text = "0"
        '
        'proctheil1
        '
        Me.proctheil1.AutoSize = True
        Me.proctheil1.Location = New System.Drawing.Point(708, 143)
        Me.proctheil1.Name = "proctheil1"
        Me.proctheil1.Size = New System.Drawing.Size(34, 13)
        Me.proctheil1.TabIndex = 138
        Me.proctheil1.Text = "00,00"
        '
        'proctheil2
        '
        Me.proctheil2.AutoSize = True
        Me.proctheil2.Location = New System.Drawing.Point(708, 165)
        Me.proctheil2.Name = "proctheil2"
        Me.proctheil2.Size = New System.Drawing.Size(34, 13)
        Me.proctheil2.TabIndex = 139
        Me.proctheil2.Text = "00,00"
        '
        'proctheil3
        '
        Me.proctheil3.AutoSize = True
        Me.proctheil3.Location = New System.Drawing.Point(708, 184)
        Me.proctheil3.Name = "proctheil3"
        Me.proctheil3.Size = New System.Drawing.Size(34, 13)
        Me.proctheil3.TabIndex = 140
        Me.proctheil3.Text = "00,00"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(748, 143)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 141
        Me.Label15.Text = "%"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(748, 165)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 142
        Me.Label16.Text = "%"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(748, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 143
        Me.Label17.Text = "%"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(485, 234)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(219, 13)
        Me.Label18.TabIndex = 144
        Me.Label18.Text = "Pierwiastek ze współczynnika Theila wynosi:"
        '
        'pierTheila
        '
        Me.pierTheila.AutoSize = True
        Me.pierTheila.Location = New System.Drawing.Point(719, 234)
        Me.pierTheila.Name = "pierTheila"
        Me.pierTheila.Size = New System.Drawing.Size(46, 13)
        Me.pierTheila.TabIndex = 145
        Me.pierTheila.Text = "00,0000"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(771, 234)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(165, 13)
        Me.Label19.TabIndex = 146
        Me.Label19.Text = "Przeciętny błąd prognozy wynosi:"
        '
        'przebl
        '
        Me.przebl.AutoSize = True
        Me.przebl.Location = New System.Drawing.Point(938, 234)
        Me.przebl.Name = "przebl"
        Me.przebl.Size = New System.Drawing.Size(34, 13)
        Me.przebl.TabIndex = 147
        Me.przebl.Text = "00,00"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(970, 234)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 148
        Me.Label21.Text = "%"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(925, 451)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 23)
        Me.Button4.TabIndex = 149
        Me.Button4.Text = "Pomoc"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 484)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.przebl)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.pierTheila)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.proctheil3)
        Me.Controls.Add(Me.proctheil2)
        Me.Controls.Add(Me.proctheil1)
        Me.Controls.Add(Me.wynik)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.theil3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ry)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.theil2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.s_bezdaszka)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.s_zdaszkiem)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.theil1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Theil)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.srednia_prognoz)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.srednia_danych)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ipw)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me._IE)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Program liczący współczynnik Theila"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents srednia_prognoz As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents srednia_danych As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ipw As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents _IE As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Theil As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents theil1 As System.Windows.Forms.Label
    Friend WithEvents s_bezdaszka As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents s_zdaszkiem As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents theil2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ry As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents theil3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents wynik As System.Windows.Forms.Label
    Friend WithEvents proctheil1 As System.Windows.Forms.Label
    Friend WithEvents proctheil2 As System.Windows.Forms.Label
    Friend WithEvents proctheil3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pierTheila As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents przebl As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button4 As System.Windows.Forms.Button

End Class
