<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RGB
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
        Me.EnviarDatos = New System.Windows.Forms.Button()
        Me.TrackBar_R = New System.Windows.Forms.TrackBar()
        Me.TrackBar_G = New System.Windows.Forms.TrackBar()
        Me.TrackBar_B = New System.Windows.Forms.TrackBar()
        Me.TextBox_R = New System.Windows.Forms.TextBox()
        Me.TextBox_G = New System.Windows.Forms.TextBox()
        Me.TextBox_B = New System.Windows.Forms.TextBox()
        Me.TextBox_RGB = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Delet = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.TrackBar_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_G, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar_B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnviarDatos
        '
        Me.EnviarDatos.Location = New System.Drawing.Point(112, 320)
        Me.EnviarDatos.Name = "EnviarDatos"
        Me.EnviarDatos.Size = New System.Drawing.Size(118, 64)
        Me.EnviarDatos.TabIndex = 0
        Me.EnviarDatos.Text = "Send color" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.EnviarDatos.UseVisualStyleBackColor = True
        '
        'TrackBar_R
        '
        Me.TrackBar_R.Location = New System.Drawing.Point(87, 41)
        Me.TrackBar_R.Maximum = 255
        Me.TrackBar_R.Name = "TrackBar_R"
        Me.TrackBar_R.Size = New System.Drawing.Size(182, 45)
        Me.TrackBar_R.TabIndex = 1
        '
        'TrackBar_G
        '
        Me.TrackBar_G.Location = New System.Drawing.Point(87, 92)
        Me.TrackBar_G.Maximum = 255
        Me.TrackBar_G.Name = "TrackBar_G"
        Me.TrackBar_G.Size = New System.Drawing.Size(182, 45)
        Me.TrackBar_G.TabIndex = 2
        '
        'TrackBar_B
        '
        Me.TrackBar_B.Location = New System.Drawing.Point(87, 142)
        Me.TrackBar_B.Maximum = 255
        Me.TrackBar_B.Name = "TrackBar_B"
        Me.TrackBar_B.Size = New System.Drawing.Size(182, 45)
        Me.TrackBar_B.TabIndex = 3
        '
        'TextBox_R
        '
        Me.TextBox_R.Location = New System.Drawing.Point(275, 50)
        Me.TextBox_R.Name = "TextBox_R"
        Me.TextBox_R.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_R.TabIndex = 4
        '
        'TextBox_G
        '
        Me.TextBox_G.Location = New System.Drawing.Point(275, 101)
        Me.TextBox_G.Name = "TextBox_G"
        Me.TextBox_G.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_G.TabIndex = 5
        '
        'TextBox_B
        '
        Me.TextBox_B.Location = New System.Drawing.Point(275, 151)
        Me.TextBox_B.Name = "TextBox_B"
        Me.TextBox_B.Size = New System.Drawing.Size(45, 20)
        Me.TextBox_B.TabIndex = 6
        '
        'TextBox_RGB
        '
        Me.TextBox_RGB.Location = New System.Drawing.Point(128, 299)
        Me.TextBox_RGB.Name = "TextBox_RGB"
        Me.TextBox_RGB.Size = New System.Drawing.Size(84, 20)
        Me.TextBox_RGB.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(6, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Kanál R"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(6, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 26)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Kanál G"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(7, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 26)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Kanál B"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(4, 210)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(334, 83)
        Me.Panel1.TabIndex = 11
        '
        'ColorDialog1
        '
        Me.ColorDialog1.SolidColorOnly = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(4, 320)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 52)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Color box"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Delet
        '
        Me.Delet.Location = New System.Drawing.Point(257, 320)
        Me.Delet.Name = "Delet"
        Me.Delet.Size = New System.Drawing.Size(81, 52)
        Me.Delet.TabIndex = 13
        Me.Delet.Text = "Reset color"
        Me.Delet.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(101, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 31)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Mix color"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.TextBox_B)
        Me.Panel2.Controls.Add(Me.TextBox_G)
        Me.Panel2.Controls.Add(Me.TextBox_R)
        Me.Panel2.Controls.Add(Me.TrackBar_B)
        Me.Panel2.Controls.Add(Me.TrackBar_G)
        Me.Panel2.Controls.Add(Me.TrackBar_R)
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(334, 195)
        Me.Panel2.TabIndex = 15
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 387)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Delet)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox_RGB)
        Me.Controls.Add(Me.EnviarDatos)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.TrackBar_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_G, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar_B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EnviarDatos As System.Windows.Forms.Button
    Friend WithEvents TrackBar_R As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar_G As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar_B As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox_R As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_G As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_B As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_RGB As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Delet As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
