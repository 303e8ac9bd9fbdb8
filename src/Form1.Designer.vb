<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' One tab control with three pages: the story editor of Form1.vb, the stats editor of
    ''' Form1.StatsAndSettings.vb and the settings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SkinUI1 = New DotNetSkin.SkinUI()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        Me.ComboBox1.Location = New System.Drawing.Point(8, 8)
        Me.ComboBox1.Width = 60
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26"})
        Me.CheckBox1.Location = New System.Drawing.Point(76, 8)
        Me.CheckBox1.Size = New System.Drawing.Size(60, 21)
        Me.CheckBox1.Text = "标记"
        Me.TextBox1.Location = New System.Drawing.Point(144, 8)
        Me.TextBox1.Width = 90
        Me.TextBox2.Location = New System.Drawing.Point(242, 8)
        Me.TextBox2.Width = 60
        Me.Button2.Location = New System.Drawing.Point(520, 6)
        Me.Button2.Size = New System.Drawing.Size(80, 25)
        Me.Button2.Text = "写入"
        Me.TextBox4.Location = New System.Drawing.Point(8, 36)
        Me.TextBox4.Width = 56
        Me.TextBox5.Location = New System.Drawing.Point(72, 36)
        Me.TextBox5.Width = 56
        Me.TextBox6.Location = New System.Drawing.Point(136, 36)
        Me.TextBox6.Width = 56
        Me.TextBox7.Location = New System.Drawing.Point(200, 36)
        Me.TextBox7.Width = 56
        Me.TextBox8.Location = New System.Drawing.Point(264, 36)
        Me.TextBox8.Width = 56
        Me.TextBox9.Location = New System.Drawing.Point(328, 36)
        Me.TextBox9.Width = 56
        Me.TextBox10.Location = New System.Drawing.Point(392, 36)
        Me.TextBox10.Width = 56
        Me.TextBox11.Location = New System.Drawing.Point(456, 36)
        Me.TextBox11.Width = 56
        Me.ComboBox2.Location = New System.Drawing.Point(8, 64)
        Me.ComboBox2.Width = 60
        Me.ComboBox2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35"})
        Me.ComboBox3.Location = New System.Drawing.Point(76, 64)
        Me.ComboBox3.Width = 60
        Me.ComboBox3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBox5.Location = New System.Drawing.Point(144, 64)
        Me.ComboBox5.Width = 60
        Me.ComboBox5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29"})
        Me.ComboBox6.Location = New System.Drawing.Point(8, 92)
        Me.ComboBox6.Width = 60
        Me.ComboBox6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBox7.Location = New System.Drawing.Point(76, 92)
        Me.ComboBox7.Width = 60
        Me.ComboBox7.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "7F"})
        Me.ComboBox8.Location = New System.Drawing.Point(144, 92)
        Me.ComboBox8.Width = 60
        Me.ComboBox8.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ComboBox9.Location = New System.Drawing.Point(212, 92)
        Me.ComboBox9.Width = 60
        Me.TextBox23.Location = New System.Drawing.Point(280, 92)
        Me.TextBox23.Width = 56
        Me.ComboBox10.Location = New System.Drawing.Point(8, 120)
        Me.ComboBox10.Width = 56
        Me.ComboBox11.Location = New System.Drawing.Point(72, 120)
        Me.ComboBox11.Width = 56
        Me.ComboBox12.Location = New System.Drawing.Point(136, 120)
        Me.ComboBox12.Width = 56
        Me.ComboBox13.Location = New System.Drawing.Point(200, 120)
        Me.ComboBox13.Width = 56
        Me.ComboBox15.Location = New System.Drawing.Point(264, 120)
        Me.ComboBox15.Width = 56
        Me.ComboBox16.Location = New System.Drawing.Point(328, 120)
        Me.ComboBox16.Width = 56
        Me.ComboBox17.Location = New System.Drawing.Point(392, 120)
        Me.ComboBox17.Width = 56
        Me.ComboBox18.Location = New System.Drawing.Point(456, 120)
        Me.ComboBox18.Width = 56
        Me.TextBox24.Location = New System.Drawing.Point(8, 148)
        Me.TextBox24.Width = 56
        Me.TextBox25.Location = New System.Drawing.Point(72, 148)
        Me.TextBox25.Width = 56
        Me.TextBox26.Location = New System.Drawing.Point(136, 148)
        Me.TextBox26.Width = 56
        Me.TextBox27.Location = New System.Drawing.Point(200, 148)
        Me.TextBox27.Width = 56
        Me.TextBox28.Location = New System.Drawing.Point(264, 148)
        Me.TextBox28.Width = 56
        Me.TextBox29.Location = New System.Drawing.Point(328, 148)
        Me.TextBox29.Width = 56
        Me.TextBox30.Location = New System.Drawing.Point(392, 148)
        Me.TextBox30.Width = 56
        Me.TextBox31.Location = New System.Drawing.Point(456, 148)
        Me.TextBox31.Width = 56
        Me.DataGridView1.Location = New System.Drawing.Point(8, 176)
        Me.DataGridView1.Size = New System.Drawing.Size(592, 266)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnCount = 8
        Me.DataGridView1.RowCount = 10
        Me.ListBox2.Location = New System.Drawing.Point(8, 8)
        Me.ListBox2.Size = New System.Drawing.Size(60, 420)
        Me.ListBox2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26"})
        Me.PictureBox1.Location = New System.Drawing.Point(76, 8)
        Me.PictureBox1.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TextBox3.Location = New System.Drawing.Point(180, 8)
        Me.TextBox3.Width = 60
        Me.TextBox14.Location = New System.Drawing.Point(248, 8)
        Me.TextBox14.Width = 90
        Me.CheckBox3.Location = New System.Drawing.Point(346, 8)
        Me.CheckBox3.Size = New System.Drawing.Size(60, 21)
        Me.CheckBox3.Text = "解锁"
        Me.Button6.Location = New System.Drawing.Point(520, 6)
        Me.Button6.Size = New System.Drawing.Size(80, 25)
        Me.Button6.Text = "写入"
        Me.TextBox15.Location = New System.Drawing.Point(76, 112)
        Me.TextBox15.Width = 56
        Me.TextBox16.Location = New System.Drawing.Point(140, 112)
        Me.TextBox16.Width = 56
        Me.TextBox17.Location = New System.Drawing.Point(204, 112)
        Me.TextBox17.Width = 56
        Me.TextBox18.Location = New System.Drawing.Point(268, 112)
        Me.TextBox18.Width = 56
        Me.TextBox19.Location = New System.Drawing.Point(332, 112)
        Me.TextBox19.Width = 56
        Me.TextBox20.Location = New System.Drawing.Point(396, 112)
        Me.TextBox20.Width = 56
        Me.TextBox21.Location = New System.Drawing.Point(460, 112)
        Me.TextBox21.Width = 56
        Me.TextBox22.Location = New System.Drawing.Point(524, 112)
        Me.TextBox22.Width = 56
        Me.Label22.Location = New System.Drawing.Point(76, 144)
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.Text = "道具"
        Me.ComboBox19.Location = New System.Drawing.Point(76, 164)
        Me.ComboBox19.Width = 56
        Me.ComboBox20.Location = New System.Drawing.Point(140, 164)
        Me.ComboBox20.Width = 56
        Me.ComboBox21.Location = New System.Drawing.Point(204, 164)
        Me.ComboBox21.Width = 56
        Me.ComboBox22.Location = New System.Drawing.Point(268, 164)
        Me.ComboBox22.Width = 56
        Me.ComboBox23.Location = New System.Drawing.Point(332, 164)
        Me.ComboBox23.Width = 56
        Me.ComboBox24.Location = New System.Drawing.Point(396, 164)
        Me.ComboBox24.Width = 56
        Me.ComboBox25.Location = New System.Drawing.Point(460, 164)
        Me.ComboBox25.Width = 56
        Me.ComboBox26.Location = New System.Drawing.Point(524, 164)
        Me.ComboBox26.Width = 56
        Me.TextBox12.Location = New System.Drawing.Point(8, 8)
        Me.TextBox12.Width = 420
        Me.Button9.Location = New System.Drawing.Point(436, 6)
        Me.Button9.Size = New System.Drawing.Size(80, 25)
        Me.Button9.Text = "浏览"
        Me.TextBox13.Location = New System.Drawing.Point(8, 36)
        Me.TextBox13.Width = 420
        Me.Button10.Location = New System.Drawing.Point(436, 34)
        Me.Button10.Size = New System.Drawing.Size(80, 25)
        Me.Button10.Text = "浏览"
        Me.CheckBox2.Location = New System.Drawing.Point(8, 64)
        Me.CheckBox2.Size = New System.Drawing.Size(160, 21)
        Me.CheckBox2.Text = "自动存档路径"
        Me.CheckBox11.Location = New System.Drawing.Point(176, 64)
        Me.CheckBox11.Size = New System.Drawing.Size(80, 21)
        Me.CheckBox11.Text = "皮肤"
        Me.Button7.Location = New System.Drawing.Point(8, 92)
        Me.Button7.Size = New System.Drawing.Size(100, 25)
        Me.Button7.Text = "保存设置"
        Me.Button8.Location = New System.Drawing.Point(116, 92)
        Me.Button8.Size = New System.Drawing.Size(100, 25)
        Me.Button8.Text = "默认存档"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.ComboBox1, Me.CheckBox1, Me.TextBox1, Me.TextBox2, Me.Button2, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.ComboBox2, Me.ComboBox3, Me.ComboBox5, Me.ComboBox6, Me.ComboBox7, Me.ComboBox8, Me.ComboBox9, Me.TextBox23, Me.ComboBox10, Me.ComboBox11, Me.ComboBox12, Me.ComboBox13, Me.ComboBox15, Me.ComboBox16, Me.ComboBox17, Me.ComboBox18, Me.TextBox24, Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox28, Me.TextBox29, Me.TextBox30, Me.TextBox31, Me.DataGridView1})
        Me.TabPage4.Text = "剧情"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox2, Me.PictureBox1, Me.TextBox3, Me.TextBox14, Me.CheckBox3, Me.Button6, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.Label22, Me.ComboBox19, Me.ComboBox20, Me.ComboBox21, Me.ComboBox22, Me.ComboBox23, Me.ComboBox24, Me.ComboBox25, Me.ComboBox26})
        Me.TabPage5.Text = "武将"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox12, Me.Button9, Me.TextBox13, Me.Button10, Me.CheckBox2, Me.CheckBox11, Me.Button7, Me.Button8})
        Me.TabPage6.Text = "设置"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage4, Me.TabPage5, Me.TabPage6})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(624, 476)
        Me.Controls.Add(Me.TabControl1)
        Me.Text = "存档修改器"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
End Class
