<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_Sender
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.pb_exit = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lb_sender = New System.Windows.Forms.ListBox()
        CType(Me.pb_exit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'pb_exit
        Me.pb_exit.Image = My.Resources.Resources.icon_beenden
        Me.pb_exit.Location = New System.Drawing.Point(108, 3)
        Me.pb_exit.Name = "pb_exit"
        Me.pb_exit.Size = New System.Drawing.Size(16, 16)
        Me.pb_exit.TabIndex = 0
        Me.pb_exit.TabStop = False
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Radiosender"
        'lb_sender
        Me.lb_sender.FormattingEnabled = True
        Me.lb_sender.Location = New System.Drawing.Point(4, 22)
        Me.lb_sender.Name = "lb_sender"
        Me.lb_sender.ScrollAlwaysVisible = True
        Me.lb_sender.Size = New System.Drawing.Size(120, 173)
        Me.lb_sender.TabIndex = 2
        'Form_Sender
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(127, 198)
        Me.Controls.Add(Me.lb_sender)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pb_exit)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form_Sender"
        Me.Text = "Form3"
        CType(Me.pb_exit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pb_exit As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lb_sender As System.Windows.Forms.ListBox
End Class
