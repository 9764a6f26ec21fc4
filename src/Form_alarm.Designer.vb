<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_alarm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button_abbruch = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cb_minuten = New System.Windows.Forms.ComboBox()
        Me.cb_stunden = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox_alarm = New System.Windows.Forms.CheckBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.pb_exit = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cb_inMinuten = New System.Windows.Forms.ComboBox()
        CType(Me.pb_exit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_abbruch
        '
        Me.Button_abbruch.Location = New System.Drawing.Point(76, 163)
        Me.Button_abbruch.Name = "Button_abbruch"
        Me.Button_abbruch.Size = New System.Drawing.Size(63, 23)
        Me.Button_abbruch.TabIndex = 0
        Me.Button_abbruch.Text = "Abbruch"
        Me.Button_abbruch.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(84, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 13)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = ":"
        '
        'cb_minuten
        '
        Me.cb_minuten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_minuten.FormattingEnabled = True
        Me.cb_minuten.Location = New System.Drawing.Point(101, 79)
        Me.cb_minuten.Name = "cb_minuten"
        Me.cb_minuten.Size = New System.Drawing.Size(38, 21)
        Me.cb_minuten.TabIndex = 71
        '
        'cb_stunden
        '
        Me.cb_stunden.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_stunden.FormattingEnabled = True
        Me.cb_stunden.Location = New System.Drawing.Point(41, 79)
        Me.cb_stunden.Name = "cb_stunden"
        Me.cb_stunden.Size = New System.Drawing.Size(38, 21)
        Me.cb_stunden.TabIndex = 70
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(27, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Alarm ON"
        '
        'CheckBox_alarm
        '
        Me.CheckBox_alarm.AutoSize = True
        Me.CheckBox_alarm.BackColor = System.Drawing.Color.White
        Me.CheckBox_alarm.Location = New System.Drawing.Point(6, 40)
        Me.CheckBox_alarm.Name = "CheckBox_alarm"
        Me.CheckBox_alarm.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_alarm.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_alarm.TabIndex = 68
        Me.CheckBox_alarm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_alarm.UseVisualStyleBackColor = False
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(8, 163)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(63, 23)
        Me.Button_OK.TabIndex = 73
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'pb_exit
        '
        Me.pb_exit.Image = My.Resources.Resources.icon_beenden
        Me.pb_exit.Location = New System.Drawing.Point(128, 3)
        Me.pb_exit.Name = "pb_exit"
        Me.pb_exit.Size = New System.Drawing.Size(16, 16)
        Me.pb_exit.TabIndex = 74
        Me.pb_exit.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "Alarm/Sekunden"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 167)
        Me.PictureBox1.TabIndex = 76
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "+ Minuten"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(10, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Alarm-Zeit"
        '
        'cb_inMinuten
        '
        Me.cb_inMinuten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_inMinuten.FormattingEnabled = True
        Me.cb_inMinuten.Location = New System.Drawing.Point(41, 129)
        Me.cb_inMinuten.Name = "cb_inMinuten"
        Me.cb_inMinuten.Size = New System.Drawing.Size(38, 21)
        Me.cb_inMinuten.TabIndex = 79
        '
        'Form_alarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(149, 192)
        Me.Controls.Add(Me.cb_inMinuten)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pb_exit)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cb_minuten)
        Me.Controls.Add(Me.cb_stunden)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CheckBox_alarm)
        Me.Controls.Add(Me.Button_abbruch)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form_alarm"
        Me.Text = "Alarm"
        CType(Me.pb_exit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_abbruch As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents cb_minuten As ComboBox
    Friend WithEvents cb_stunden As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CheckBox_alarm As CheckBox
    Friend WithEvents Button_OK As Button
    Friend WithEvents pb_exit As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cb_inMinuten As ComboBox
End Class
