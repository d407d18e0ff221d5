<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GuardBuferCleaner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GuardBuferCleaner))
        Me.ButtonClean = New System.Windows.Forms.Button()
        Me.LabelText1 = New System.Windows.Forms.Label()
        Me.LabelText2 = New System.Windows.Forms.Label()
        Me.LabelText3 = New System.Windows.Forms.Label()
        Me.ButtonAbout = New System.Windows.Forms.Button()
        Me.ComboBoxTime = New System.Windows.Forms.ComboBox()
        Me.TimerBuf = New System.Windows.Forms.Timer(Me.components)
        Me.TimerClean = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonDonate = New System.Windows.Forms.Button()
        Me.NotifyIconGuardBuferCleaner = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SuspendLayout()
        '
        'ButtonClean
        '
        Me.ButtonClean.BackColor = System.Drawing.Color.Bisque
        Me.ButtonClean.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClean.Location = New System.Drawing.Point(220, 40)
        Me.ButtonClean.Name = "ButtonClean"
        Me.ButtonClean.Size = New System.Drawing.Size(110, 23)
        Me.ButtonClean.TabIndex = 0
        Me.ButtonClean.Text = "Очистить буфер"
        Me.ButtonClean.UseVisualStyleBackColor = False
        '
        'LabelText1
        '
        Me.LabelText1.AutoSize = True
        Me.LabelText1.Location = New System.Drawing.Point(13, 13)
        Me.LabelText1.Name = "LabelText1"
        Me.LabelText1.Size = New System.Drawing.Size(200, 13)
        Me.LabelText1.TabIndex = 1
        Me.LabelText1.Text = "Автоматически очищать буфер через:"
        '
        'LabelText2
        '
        Me.LabelText2.AutoSize = True
        Me.LabelText2.ForeColor = System.Drawing.Color.Cornsilk
        Me.LabelText2.Location = New System.Drawing.Point(13, 45)
        Me.LabelText2.Name = "LabelText2"
        Me.LabelText2.Size = New System.Drawing.Size(170, 13)
        Me.LabelText2.TabIndex = 2
        Me.LabelText2.Text = "Текущее состояние неизвестно"
        '
        'LabelText3
        '
        Me.LabelText3.AutoSize = True
        Me.LabelText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelText3.Location = New System.Drawing.Point(12, 73)
        Me.LabelText3.Name = "LabelText3"
        Me.LabelText3.Size = New System.Drawing.Size(168, 12)
        Me.LabelText3.TabIndex = 3
        Me.LabelText3.Text = "© GarlaRio. Все права защищены."
        '
        'ButtonAbout
        '
        Me.ButtonAbout.BackColor = System.Drawing.Color.Bisque
        Me.ButtonAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAbout.Location = New System.Drawing.Point(307, 69)
        Me.ButtonAbout.Name = "ButtonAbout"
        Me.ButtonAbout.Size = New System.Drawing.Size(23, 20)
        Me.ButtonAbout.TabIndex = 4
        Me.ButtonAbout.Text = " i"
        Me.ButtonAbout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonAbout.UseVisualStyleBackColor = False
        '
        'ComboBoxTime
        '
        Me.ComboBoxTime.BackColor = System.Drawing.Color.SandyBrown
        Me.ComboBoxTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxTime.FormattingEnabled = True
        Me.ComboBoxTime.Location = New System.Drawing.Point(220, 10)
        Me.ComboBoxTime.Name = "ComboBoxTime"
        Me.ComboBoxTime.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxTime.TabIndex = 5
        '
        'ButtonDonate
        '
        Me.ButtonDonate.BackColor = System.Drawing.Color.Bisque
        Me.ButtonDonate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDonate.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonDonate.Location = New System.Drawing.Point(278, 69)
        Me.ButtonDonate.Name = "ButtonDonate"
        Me.ButtonDonate.Size = New System.Drawing.Size(23, 20)
        Me.ButtonDonate.TabIndex = 7
        Me.ButtonDonate.Text = "$"
        Me.ButtonDonate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonDonate.UseVisualStyleBackColor = False
        '
        'NotifyIconGuardBuferCleaner
        '
        Me.NotifyIconGuardBuferCleaner.Icon = CType(resources.GetObject("NotifyIconGuardBuferCleaner.Icon"), System.Drawing.Icon)
        Me.NotifyIconGuardBuferCleaner.Text = "GuardBuferCleaner"
        Me.NotifyIconGuardBuferCleaner.Visible = True
        '
        'GuardBuferCleaner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(345, 95)
        Me.Controls.Add(Me.ButtonDonate)
        Me.Controls.Add(Me.ComboBoxTime)
        Me.Controls.Add(Me.ButtonAbout)
        Me.Controls.Add(Me.LabelText3)
        Me.Controls.Add(Me.LabelText2)
        Me.Controls.Add(Me.LabelText1)
        Me.Controls.Add(Me.ButtonClean)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GuardBuferCleaner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GuardBuferCleaner v 1.1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonClean As System.Windows.Forms.Button
    Friend WithEvents LabelText1 As System.Windows.Forms.Label
    Friend WithEvents LabelText2 As System.Windows.Forms.Label
    Friend WithEvents LabelText3 As System.Windows.Forms.Label
    Friend WithEvents ButtonAbout As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTime As System.Windows.Forms.ComboBox
    Friend WithEvents TimerBuf As System.Windows.Forms.Timer
    Friend WithEvents TimerClean As System.Windows.Forms.Timer
    Friend WithEvents ButtonDonate As System.Windows.Forms.Button
    Friend WithEvents NotifyIconGuardBuferCleaner As System.Windows.Forms.NotifyIcon

End Class
