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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.openport = New System.Windows.Forms.Button()
        Me.closeport = New System.Windows.Forms.Button()
        Me.PORTLABEL = New System.Windows.Forms.Label()
        Me.portisim = New System.Windows.Forms.ComboBox()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.datasec = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Combo3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.SerialPort1 = New PolledSerialPort(Me.components)
        Me.DURUM = New System.Windows.Forms.TextBox()
        Me.sendbuton = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.aniButton = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(999, 654)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.CornerRadius = 20
        Me.RectangleShape1.Location = New System.Drawing.Point(12, 71)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(253, 220)
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.Color.Cyan
        Me.Command2.Location = New System.Drawing.Point(26, 84)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(100, 37)
        Me.Command2.TabIndex = 1
        Me.Command2.Text = "PORT SCAN"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'openport
        '
        Me.openport.BackColor = System.Drawing.Color.Lime
        Me.openport.Location = New System.Drawing.Point(153, 84)
        Me.openport.Name = "openport"
        Me.openport.Size = New System.Drawing.Size(100, 37)
        Me.openport.TabIndex = 2
        Me.openport.Text = "Open Port"
        Me.openport.UseVisualStyleBackColor = False
        '
        'closeport
        '
        Me.closeport.BackColor = System.Drawing.Color.Red
        Me.closeport.Location = New System.Drawing.Point(153, 140)
        Me.closeport.Name = "closeport"
        Me.closeport.Size = New System.Drawing.Size(100, 37)
        Me.closeport.TabIndex = 3
        Me.closeport.Text = "Close Port"
        Me.closeport.UseVisualStyleBackColor = False
        '
        'PORTLABEL
        '
        Me.PORTLABEL.AutoSize = True
        Me.PORTLABEL.Location = New System.Drawing.Point(33, 140)
        Me.PORTLABEL.Name = "PORTLABEL"
        Me.PORTLABEL.Size = New System.Drawing.Size(37, 13)
        Me.PORTLABEL.TabIndex = 4
        Me.PORTLABEL.Text = "PORT"
        '
        'portisim
        '
        Me.portisim.FormattingEnabled = True
        Me.portisim.Location = New System.Drawing.Point(36, 156)
        Me.portisim.Name = "portisim"
        Me.portisim.Size = New System.Drawing.Size(68, 21)
        Me.portisim.TabIndex = 5
        Me.portisim.Text = "COM1"
        '
        'Combo1
        '
        Me.Combo1.FormattingEnabled = True
        Me.Combo1.Items.AddRange(New Object() {"300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "230400"})
        Me.Combo1.Location = New System.Drawing.Point(36, 203)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(68, 21)
        Me.Combo1.TabIndex = 7
        Me.Combo1.Text = "9600"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 187)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "BAUD"
        '
        'datasec
        '
        Me.datasec.FormattingEnabled = True
        Me.datasec.Items.AddRange(New Object() {"8", "7"})
        Me.datasec.Location = New System.Drawing.Point(36, 254)
        Me.datasec.Name = "datasec"
        Me.datasec.Size = New System.Drawing.Size(45, 21)
        Me.datasec.TabIndex = 9
        Me.datasec.Text = "8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "DATA"
        '
        'Combo2
        '
        Me.Combo2.FormattingEnabled = True
        Me.Combo2.Items.AddRange(New Object() {"None", "Even", "Odd", "Mark", "Space"})
        Me.Combo2.Location = New System.Drawing.Point(163, 203)
        Me.Combo2.MaxLength = 2
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(53, 21)
        Me.Combo2.TabIndex = 11
        Me.Combo2.Text = "None"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(160, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "PARITY"
        '
        'Combo3
        '
        Me.Combo3.FormattingEnabled = True
        Me.Combo3.Items.AddRange(New Object() {"1", "2"})
        Me.Combo3.Location = New System.Drawing.Point(163, 254)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(43, 21)
        Me.Combo3.TabIndex = 13
        Me.Combo3.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(160, 238)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "STOP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(101, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(767, 56)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "EASYLCD CONTROL PROGRAM"
        '
        'Text1
        '
        Me.Text1.AccessibleName = ""
        Me.Text1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text1.Location = New System.Drawing.Point(304, 71)
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(485, 36)
        Me.Text1.TabIndex = 15
        Me.Text1.Text = "RECEIVE DATA"
        Me.Text1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text2
        '
        Me.Text2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Text2.Location = New System.Drawing.Point(304, 123)
        Me.Text2.Multiline = True
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(485, 91)
        Me.Text2.TabIndex = 16
        Me.Text2.Text = "SEND DATA"
        Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DURUM
        '
        Me.DURUM.BackColor = System.Drawing.Color.White
        Me.DURUM.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DURUM.Location = New System.Drawing.Point(36, 305)
        Me.DURUM.Multiline = True
        Me.DURUM.Name = "DURUM"
        Me.DURUM.Size = New System.Drawing.Size(217, 205)
        Me.DURUM.TabIndex = 17
        Me.DURUM.Text = "STATUS : "
        Me.DURUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sendbuton
        '
        Me.sendbuton.Location = New System.Drawing.Point(819, 138)
        Me.sendbuton.Name = "sendbuton"
        Me.sendbuton.Size = New System.Drawing.Size(96, 76)
        Me.sendbuton.TabIndex = 18
        Me.sendbuton.Text = "SEND BUTON"
        Me.sendbuton.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 5
        '
        'aniButton
        '
        Me.aniButton.BackColor = System.Drawing.Color.Red
        Me.aniButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.aniButton.Location = New System.Drawing.Point(819, 71)
        Me.aniButton.Name = "aniButton"
        Me.aniButton.Size = New System.Drawing.Size(136, 36)
        Me.aniButton.TabIndex = 20
        Me.aniButton.Text = "ANİMASYON"
        Me.aniButton.UseVisualStyleBackColor = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(304, 397)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(144, 186)
        Me.ListBox1.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(300, 375)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 19)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Özel Karakterler"
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(506, 397)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(423, 186)
        Me.ListBox2.TabIndex = 25
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(374, 305)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(30, 29)
        Me.TextBox2.TabIndex = 27
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(420, 305)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(30, 29)
        Me.TextBox3.TabIndex = 28
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(463, 305)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(30, 29)
        Me.TextBox4.TabIndex = 29
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(511, 305)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(30, 29)
        Me.TextBox5.TabIndex = 30
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(558, 305)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(30, 29)
        Me.TextBox6.TabIndex = 31
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(599, 305)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(30, 29)
        Me.TextBox7.TabIndex = 32
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(645, 305)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(30, 29)
        Me.TextBox8.TabIndex = 33
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(692, 305)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(30, 29)
        Me.TextBox9.TabIndex = 34
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(429, 278)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(223, 24)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Özel Karakter Kodları"
        '
        'Timer2
        '
        Me.Timer2.Interval = 50
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 654)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.aniButton)
        Me.Controls.Add(Me.sendbuton)
        Me.Controls.Add(Me.DURUM)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.datasec)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.portisim)
        Me.Controls.Add(Me.PORTLABEL)
        Me.Controls.Add(Me.closeport)
        Me.Controls.Add(Me.openport)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents openport As System.Windows.Forms.Button
    Friend WithEvents closeport As System.Windows.Forms.Button
    Friend WithEvents PORTLABEL As System.Windows.Forms.Label
    Friend WithEvents portisim As System.Windows.Forms.ComboBox
    Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents datasec As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Combo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Combo3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents DURUM As System.Windows.Forms.TextBox
    Friend WithEvents sendbuton As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents aniButton As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

End Class
