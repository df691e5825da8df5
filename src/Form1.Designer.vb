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
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape7 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ShapeContainer8 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape9 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.ShapeContainer7 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape8 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ShapeContainer9 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape10 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer10 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape11 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer13 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape14 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer15 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape16 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer17 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape18 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer11 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape12 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer12 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape13 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer14 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape15 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer16 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape17 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.OvalShape2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.OvalShape3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(600, 380)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(592, 354)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Sterowanie ręczne"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "PK1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 40)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "PRZEŁĄCZ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer1.TabStop = False
        '
        'OvalShape1
        '
        Me.OvalShape1.FillColor = System.Drawing.Color.Red
        Me.OvalShape1.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape1.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.ShapeContainer4)
        Me.GroupBox3.Location = New System.Drawing.Point(152, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = "PK2"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(10, 30)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(74, 40)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "PRZEŁĄCZ"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape5})
        Me.ShapeContainer4.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer4.TabStop = False
        '
        'OvalShape5
        '
        Me.OvalShape5.FillColor = System.Drawing.Color.Red
        Me.OvalShape5.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape5.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.ShapeContainer6)
        Me.GroupBox5.Location = New System.Drawing.Point(298, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.Text = "PK3"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(10, 30)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(74, 40)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "PRZEŁĄCZ"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape7})
        Me.ShapeContainer6.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer6.TabStop = False
        '
        'OvalShape7
        '
        Me.OvalShape7.FillColor = System.Drawing.Color.Red
        Me.OvalShape7.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape7.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button9)
        Me.GroupBox7.Controls.Add(Me.ShapeContainer8)
        Me.GroupBox7.Location = New System.Drawing.Point(444, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.Text = "PK4"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(10, 30)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(74, 40)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "PRZEŁĄCZ"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'ShapeContainer8
        '
        Me.ShapeContainer8.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer8.Name = "ShapeContainer8"
        Me.ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape9})
        Me.ShapeContainer8.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer8.TabStop = False
        '
        'OvalShape9
        '
        Me.OvalShape9.FillColor = System.Drawing.Color.Red
        Me.OvalShape9.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape9.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.ShapeContainer3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "PK5"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(10, 30)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(74, 40)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "PRZEŁĄCZ"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape4})
        Me.ShapeContainer3.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer3.TabStop = False
        '
        'OvalShape4
        '
        Me.OvalShape4.FillColor = System.Drawing.Color.Red
        Me.OvalShape4.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape4.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.ShapeContainer5)
        Me.GroupBox4.Location = New System.Drawing.Point(152, 102)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.Text = "PK6"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(10, 30)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(74, 40)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "PRZEŁĄCZ"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape6})
        Me.ShapeContainer5.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer5.TabStop = False
        '
        'OvalShape6
        '
        Me.OvalShape6.FillColor = System.Drawing.Color.Red
        Me.OvalShape6.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape6.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button8)
        Me.GroupBox6.Controls.Add(Me.ShapeContainer7)
        Me.GroupBox6.Location = New System.Drawing.Point(298, 102)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.Text = "PK7"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(10, 30)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(74, 40)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "PRZEŁĄCZ"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'ShapeContainer7
        '
        Me.ShapeContainer7.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape8})
        Me.ShapeContainer7.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer7.TabStop = False
        '
        'OvalShape8
        '
        Me.OvalShape8.FillColor = System.Drawing.Color.Red
        Me.OvalShape8.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape8.Size = New System.Drawing.Size(30, 30)
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button10)
        Me.GroupBox8.Controls.Add(Me.ShapeContainer9)
        Me.GroupBox8.Location = New System.Drawing.Point(444, 102)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(140, 90)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.Text = "PK8"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(10, 30)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(74, 40)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "PRZEŁĄCZ"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'ShapeContainer9
        '
        Me.ShapeContainer9.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer9.Name = "ShapeContainer9"
        Me.ShapeContainer9.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape10})
        Me.ShapeContainer9.Size = New System.Drawing.Size(134, 71)
        Me.ShapeContainer9.TabStop = False
        '
        'OvalShape10
        '
        Me.OvalShape10.FillColor = System.Drawing.Color.Red
        Me.OvalShape10.Location = New System.Drawing.Point(100, 19)
        Me.OvalShape10.Size = New System.Drawing.Size(30, 30)
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 200)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 40)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "ZAŁĄCZ WSZYSTKIE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(152, 200)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(140, 40)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "WYŁĄCZ WSZYSTKIE"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label1)
        Me.GroupBox9.Controls.Add(Me.Label2)
        Me.GroupBox9.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox9.Location = New System.Drawing.Point(298, 194)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(286, 52)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.Text = "Legenda"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Wyłączony"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(150, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Załączony"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 16)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape2, Me.OvalShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(280, 33)
        Me.ShapeContainer2.TabStop = False
        '
        'OvalShape2
        '
        Me.OvalShape2.FillColor = System.Drawing.Color.Red
        Me.OvalShape2.Location = New System.Drawing.Point(8, 4)
        Me.OvalShape2.Size = New System.Drawing.Size(20, 20)
        '
        'OvalShape3
        '
        Me.OvalShape3.FillColor = System.Drawing.Color.LawnGreen
        Me.OvalShape3.Location = New System.Drawing.Point(138, 4)
        Me.OvalShape3.Size = New System.Drawing.Size(20, 20)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.GroupBox18)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.GroupBox15)
        Me.TabPage2.Controls.Add(Me.GroupBox17)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox12)
        Me.TabPage2.Controls.Add(Me.GroupBox14)
        Me.TabPage2.Controls.Add(Me.GroupBox16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(592, 354)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Harmonogram"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(100, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Załączenie (GG:MM)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(220, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Wyłączenie (GG:MM)"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox1)
        Me.GroupBox18.Controls.Add(Me.TextBox5)
        Me.GroupBox18.Controls.Add(Me.TextBox8)
        Me.GroupBox18.Controls.Add(Me.ShapeContainer10)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 24)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "PK1"
        '
        'TextBox5
        '
        Me.TextBox5.MaxLength = 5
        Me.TextBox5.Location = New System.Drawing.Point(100, 12)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(80, 20)
        Me.TextBox5.TabIndex = 1
        '
        'TextBox8
        '
        Me.TextBox8.MaxLength = 5
        Me.TextBox8.Location = New System.Drawing.Point(220, 12)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(80, 20)
        Me.TextBox8.TabIndex = 2
        '
        'ShapeContainer10
        '
        Me.ShapeContainer10.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer10.Name = "ShapeContainer10"
        Me.ShapeContainer10.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape11})
        Me.ShapeContainer10.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer10.TabStop = False
        '
        'OvalShape11
        '
        Me.OvalShape11.FillColor = System.Drawing.Color.Red
        Me.OvalShape11.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape11.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox4)
        Me.GroupBox13.Controls.Add(Me.TextBox7)
        Me.GroupBox13.Controls.Add(Me.TextBox6)
        Me.GroupBox13.Controls.Add(Me.ShapeContainer13)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 64)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.Text = ""
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "PK2"
        '
        'TextBox7
        '
        Me.TextBox7.MaxLength = 5
        Me.TextBox7.Location = New System.Drawing.Point(100, 12)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(80, 20)
        Me.TextBox7.TabIndex = 1
        '
        'TextBox6
        '
        Me.TextBox6.MaxLength = 5
        Me.TextBox6.Location = New System.Drawing.Point(220, 12)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(80, 20)
        Me.TextBox6.TabIndex = 2
        '
        'ShapeContainer13
        '
        Me.ShapeContainer13.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer13.Name = "ShapeContainer13"
        Me.ShapeContainer13.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape14})
        Me.ShapeContainer13.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer13.TabStop = False
        '
        'OvalShape14
        '
        Me.OvalShape14.FillColor = System.Drawing.Color.Red
        Me.OvalShape14.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape14.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox6)
        Me.GroupBox15.Controls.Add(Me.TextBox10)
        Me.GroupBox15.Controls.Add(Me.TextBox9)
        Me.GroupBox15.Controls.Add(Me.ShapeContainer15)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 104)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox15.TabIndex = 4
        Me.GroupBox15.Text = ""
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.Text = "PK3"
        '
        'TextBox10
        '
        Me.TextBox10.MaxLength = 5
        Me.TextBox10.Location = New System.Drawing.Point(100, 12)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 1
        '
        'TextBox9
        '
        Me.TextBox9.MaxLength = 5
        Me.TextBox9.Location = New System.Drawing.Point(220, 12)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(80, 20)
        Me.TextBox9.TabIndex = 2
        '
        'ShapeContainer15
        '
        Me.ShapeContainer15.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer15.Name = "ShapeContainer15"
        Me.ShapeContainer15.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape16})
        Me.ShapeContainer15.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer15.TabStop = False
        '
        'OvalShape16
        '
        Me.OvalShape16.FillColor = System.Drawing.Color.Red
        Me.OvalShape16.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape16.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.CheckBox8)
        Me.GroupBox17.Controls.Add(Me.TextBox12)
        Me.GroupBox17.Controls.Add(Me.TextBox11)
        Me.GroupBox17.Controls.Add(Me.ShapeContainer17)
        Me.GroupBox17.Location = New System.Drawing.Point(6, 144)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox17.TabIndex = 5
        Me.GroupBox17.Text = ""
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox8.TabIndex = 0
        Me.CheckBox8.Text = "PK4"
        '
        'TextBox12
        '
        Me.TextBox12.MaxLength = 5
        Me.TextBox12.Location = New System.Drawing.Point(100, 12)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(80, 20)
        Me.TextBox12.TabIndex = 1
        '
        'TextBox11
        '
        Me.TextBox11.MaxLength = 5
        Me.TextBox11.Location = New System.Drawing.Point(220, 12)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 2
        '
        'ShapeContainer17
        '
        Me.ShapeContainer17.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer17.Name = "ShapeContainer17"
        Me.ShapeContainer17.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape18})
        Me.ShapeContainer17.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer17.TabStop = False
        '
        'OvalShape18
        '
        Me.OvalShape18.FillColor = System.Drawing.Color.Red
        Me.OvalShape18.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape18.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox2)
        Me.GroupBox11.Controls.Add(Me.TextBox14)
        Me.GroupBox11.Controls.Add(Me.TextBox13)
        Me.GroupBox11.Controls.Add(Me.ShapeContainer11)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 184)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.Text = ""
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "PK5"
        '
        'TextBox14
        '
        Me.TextBox14.MaxLength = 5
        Me.TextBox14.Location = New System.Drawing.Point(100, 12)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(80, 20)
        Me.TextBox14.TabIndex = 1
        '
        'TextBox13
        '
        Me.TextBox13.MaxLength = 5
        Me.TextBox13.Location = New System.Drawing.Point(220, 12)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox13.TabIndex = 2
        '
        'ShapeContainer11
        '
        Me.ShapeContainer11.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer11.Name = "ShapeContainer11"
        Me.ShapeContainer11.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape12})
        Me.ShapeContainer11.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer11.TabStop = False
        '
        'OvalShape12
        '
        Me.OvalShape12.FillColor = System.Drawing.Color.Red
        Me.OvalShape12.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape12.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.CheckBox3)
        Me.GroupBox12.Controls.Add(Me.TextBox16)
        Me.GroupBox12.Controls.Add(Me.TextBox15)
        Me.GroupBox12.Controls.Add(Me.ShapeContainer12)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 224)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox12.TabIndex = 7
        Me.GroupBox12.Text = ""
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "PK6"
        '
        'TextBox16
        '
        Me.TextBox16.MaxLength = 5
        Me.TextBox16.Location = New System.Drawing.Point(100, 12)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(80, 20)
        Me.TextBox16.TabIndex = 1
        '
        'TextBox15
        '
        Me.TextBox15.MaxLength = 5
        Me.TextBox15.Location = New System.Drawing.Point(220, 12)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(80, 20)
        Me.TextBox15.TabIndex = 2
        '
        'ShapeContainer12
        '
        Me.ShapeContainer12.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer12.Name = "ShapeContainer12"
        Me.ShapeContainer12.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape13})
        Me.ShapeContainer12.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer12.TabStop = False
        '
        'OvalShape13
        '
        Me.OvalShape13.FillColor = System.Drawing.Color.Red
        Me.OvalShape13.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape13.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox5)
        Me.GroupBox14.Controls.Add(Me.TextBox18)
        Me.GroupBox14.Controls.Add(Me.TextBox17)
        Me.GroupBox14.Controls.Add(Me.ShapeContainer14)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 264)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox14.TabIndex = 8
        Me.GroupBox14.Text = ""
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox5.TabIndex = 0
        Me.CheckBox5.Text = "PK7"
        '
        'TextBox18
        '
        Me.TextBox18.MaxLength = 5
        Me.TextBox18.Location = New System.Drawing.Point(100, 12)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(80, 20)
        Me.TextBox18.TabIndex = 1
        '
        'TextBox17
        '
        Me.TextBox17.MaxLength = 5
        Me.TextBox17.Location = New System.Drawing.Point(220, 12)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(80, 20)
        Me.TextBox17.TabIndex = 2
        '
        'ShapeContainer14
        '
        Me.ShapeContainer14.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer14.Name = "ShapeContainer14"
        Me.ShapeContainer14.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape15})
        Me.ShapeContainer14.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer14.TabStop = False
        '
        'OvalShape15
        '
        Me.OvalShape15.FillColor = System.Drawing.Color.Red
        Me.OvalShape15.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape15.Size = New System.Drawing.Size(20, 20)
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox7)
        Me.GroupBox16.Controls.Add(Me.TextBox20)
        Me.GroupBox16.Controls.Add(Me.TextBox19)
        Me.GroupBox16.Controls.Add(Me.ShapeContainer16)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 304)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(400, 38)
        Me.GroupBox16.TabIndex = 9
        Me.GroupBox16.Text = ""
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(10, 13)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox7.TabIndex = 0
        Me.CheckBox7.Text = "PK8"
        '
        'TextBox20
        '
        Me.TextBox20.MaxLength = 5
        Me.TextBox20.Location = New System.Drawing.Point(100, 12)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox20.TabIndex = 1
        '
        'TextBox19
        '
        Me.TextBox19.MaxLength = 5
        Me.TextBox19.Location = New System.Drawing.Point(220, 12)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(80, 20)
        Me.TextBox19.TabIndex = 2
        '
        'ShapeContainer16
        '
        Me.ShapeContainer16.Location = New System.Drawing.Point(3, 10)
        Me.ShapeContainer16.Name = "ShapeContainer16"
        Me.ShapeContainer16.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.OvalShape() {Me.OvalShape17})
        Me.ShapeContainer16.Size = New System.Drawing.Size(394, 26)
        Me.ShapeContainer16.TabStop = False
        '
        'OvalShape17
        '
        Me.OvalShape17.FillColor = System.Drawing.Color.Red
        Me.OvalShape17.Location = New System.Drawing.Point(350, 2)
        Me.OvalShape17.Size = New System.Drawing.Size(20, 20)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Controls.Add(Me.Label36)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.GroupBox21)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Controls.Add(Me.Button16)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(592, 354)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Program"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(6, 6)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(160, 40)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "WCZYTAJ PROGRAM"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(180, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 13)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = ""
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "---"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(110, 60)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "---"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label43)
        Me.GroupBox21.Controls.Add(Me.Label41)
        Me.GroupBox21.Controls.Add(Me.Label44)
        Me.GroupBox21.Controls.Add(Me.Label45)
        Me.GroupBox21.Controls.Add(Me.Label46)
        Me.GroupBox21.Controls.Add(Me.Label47)
        Me.GroupBox21.Controls.Add(Me.Label48)
        Me.GroupBox21.Controls.Add(Me.Label49)
        Me.GroupBox21.Controls.Add(Me.Label50)
        Me.GroupBox21.Controls.Add(Me.Label51)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 90)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(400, 60)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.Text = "Krok / liczba kroków"
        '
        'Button15
        '
        Me.Button15.Enabled = False
        Me.Button15.Location = New System.Drawing.Point(6, 170)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 40)
        Me.Button15.TabIndex = 5
        Me.Button15.Text = "START"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(116, 170)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 40)
        Me.Button13.TabIndex = 6
        Me.Button13.Text = "PAUZA"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Enabled = False
        Me.Button16.Location = New System.Drawing.Point(226, 170)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 40)
        Me.Button16.TabIndex = 7
        Me.Button16.Text = "STOP"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 28)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(30, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "---"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(50, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 13)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "---"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(120, 28)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(150, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(180, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(210, 28)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 13)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "0"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(240, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(13, 13)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "0"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(270, 28)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(300, 28)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 13)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(330, 28)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(13, 13)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "0"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(12, 400)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(120, 30)
        Me.Button11.TabIndex = 1
        Me.Button11.Text = "O programie"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(492, 400)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(120, 30)
        Me.Button12.TabIndex = 2
        Me.Button12.Text = "ZAMKNIJ"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 440)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(624, 22)
        Me.StatusStrip1.TabIndex = 3
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(90, 17)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 462)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karta przekaźników v1.03"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OvalShape2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer9 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape10 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer8 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape9 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer7 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer6 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents OvalShape3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer10 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape11 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer16 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer14 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape15 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer17 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape18 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer15 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape16 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer12 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape13 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer11 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape12 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer13 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents OvalShape14 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
