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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.label12 = New System.Windows.Forms.Label
        Me.label11 = New System.Windows.Forms.Label
        Me.label10 = New System.Windows.Forms.Label
        Me.textBoxWDTLeft = New System.Windows.Forms.TextBox
        Me.label9 = New System.Windows.Forms.Label
        Me.label8 = New System.Windows.Forms.Label
        Me.buttonWDTStop = New System.Windows.Forms.Button
        Me.buttonWDTRefresh = New System.Windows.Forms.Button
        Me.buttonWDTStart = New System.Windows.Forms.Button
        Me.textBoxWDTTimeOut = New System.Windows.Forms.TextBox
        Me.textBoxWDTDelay = New System.Windows.Forms.TextBox
        Me.textBoxWDTStep = New System.Windows.Forms.TextBox
        Me.textBoxWDTMax = New System.Windows.Forms.TextBox
        Me.textBoxWDTMin = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.TimerWDT = New System.Windows.Forms.Timer
        Me.SuspendLayout()
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(249, 284)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(66, 20)
        Me.label12.Text = "Unit (ms)"
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(249, 180)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(66, 20)
        Me.label11.Text = "Unit (ms)"
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(249, 59)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(66, 20)
        Me.label10.Text = "Unit (ms)"
        '
        'textBoxWDTLeft
        '
        Me.textBoxWDTLeft.Location = New System.Drawing.Point(122, 284)
        Me.textBoxWDTLeft.Name = "textBoxWDTLeft"
        Me.textBoxWDTLeft.ReadOnly = True
        Me.textBoxWDTLeft.Size = New System.Drawing.Size(100, 23)
        Me.textBoxWDTLeft.TabIndex = 44
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(48, 287)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(51, 20)
        Me.label9.Text = "Left "
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Underline)
        Me.label8.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.label8.Location = New System.Drawing.Point(29, 251)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(291, 20)
        Me.label8.Text = "Countdown Value"
        Me.label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttonWDTStop
        '
        Me.buttonWDTStop.Location = New System.Drawing.Point(249, 340)
        Me.buttonWDTStop.Name = "buttonWDTStop"
        Me.buttonWDTStop.Size = New System.Drawing.Size(97, 46)
        Me.buttonWDTStop.TabIndex = 43
        Me.buttonWDTStop.Text = "Stop"
        '
        'buttonWDTRefresh
        '
        Me.buttonWDTRefresh.Location = New System.Drawing.Point(132, 340)
        Me.buttonWDTRefresh.Name = "buttonWDTRefresh"
        Me.buttonWDTRefresh.Size = New System.Drawing.Size(97, 46)
        Me.buttonWDTRefresh.TabIndex = 42
        Me.buttonWDTRefresh.Text = "Refresh"
        '
        'buttonWDTStart
        '
        Me.buttonWDTStart.Location = New System.Drawing.Point(16, 340)
        Me.buttonWDTStart.Name = "buttonWDTStart"
        Me.buttonWDTStart.Size = New System.Drawing.Size(97, 46)
        Me.buttonWDTStart.TabIndex = 41
        Me.buttonWDTStart.Text = "Start"
        '
        'textBoxWDTTimeOut
        '
        Me.textBoxWDTTimeOut.Location = New System.Drawing.Point(122, 208)
        Me.textBoxWDTTimeOut.Name = "textBoxWDTTimeOut"
        Me.textBoxWDTTimeOut.Size = New System.Drawing.Size(100, 23)
        Me.textBoxWDTTimeOut.TabIndex = 40
        Me.textBoxWDTTimeOut.Text = "0"
        '
        'textBoxWDTDelay
        '
        Me.textBoxWDTDelay.Location = New System.Drawing.Point(122, 180)
        Me.textBoxWDTDelay.Name = "textBoxWDTDelay"
        Me.textBoxWDTDelay.Size = New System.Drawing.Size(100, 23)
        Me.textBoxWDTDelay.TabIndex = 39
        Me.textBoxWDTDelay.Text = "0"
        '
        'textBoxWDTStep
        '
        Me.textBoxWDTStep.Location = New System.Drawing.Point(122, 116)
        Me.textBoxWDTStep.Name = "textBoxWDTStep"
        Me.textBoxWDTStep.ReadOnly = True
        Me.textBoxWDTStep.Size = New System.Drawing.Size(100, 23)
        Me.textBoxWDTStep.TabIndex = 38
        '
        'textBoxWDTMax
        '
        Me.textBoxWDTMax.Location = New System.Drawing.Point(122, 88)
        Me.textBoxWDTMax.Name = "textBoxWDTMax"
        Me.textBoxWDTMax.ReadOnly = True
        Me.textBoxWDTMax.Size = New System.Drawing.Size(100, 23)
        Me.textBoxWDTMax.TabIndex = 37
        '
        'textBoxWDTMin
        '
        Me.textBoxWDTMin.Location = New System.Drawing.Point(122, 59)
        Me.textBoxWDTMin.Name = "textBoxWDTMin"
        Me.textBoxWDTMin.ReadOnly = True
        Me.textBoxWDTMin.Size = New System.Drawing.Size(100, 23)
        Me.textBoxWDTMin.TabIndex = 36
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(48, 212)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(65, 20)
        Me.label7.Text = "Timeout"
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(48, 184)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(51, 20)
        Me.label6.Text = "Delay "
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Underline)
        Me.label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.label5.Location = New System.Drawing.Point(29, 150)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(291, 20)
        Me.label5.Text = "Timeout Setting"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(46, 118)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(53, 20)
        Me.label4.Text = "Step "
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(47, 91)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(52, 20)
        Me.label3.Text = "Max "
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(48, 61)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(51, 20)
        Me.label2.Text = "Min "
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Underline)
        Me.label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.label1.Location = New System.Drawing.Point(29, 29)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(291, 20)
        Me.label1.Text = "Timeout Information"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(365, 424)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.textBoxWDTLeft)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.buttonWDTStop)
        Me.Controls.Add(Me.buttonWDTRefresh)
        Me.Controls.Add(Me.buttonWDTStart)
        Me.Controls.Add(Me.textBoxWDTTimeOut)
        Me.Controls.Add(Me.textBoxWDTDelay)
        Me.Controls.Add(Me.textBoxWDTStep)
        Me.Controls.Add(Me.textBoxWDTMax)
        Me.Controls.Add(Me.textBoxWDTMin)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents textBoxWDTLeft As System.Windows.Forms.TextBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents buttonWDTStop As System.Windows.Forms.Button
    Private WithEvents buttonWDTRefresh As System.Windows.Forms.Button
    Private WithEvents buttonWDTStart As System.Windows.Forms.Button
    Private WithEvents textBoxWDTTimeOut As System.Windows.Forms.TextBox
    Private WithEvents textBoxWDTDelay As System.Windows.Forms.TextBox
    Private WithEvents textBoxWDTStep As System.Windows.Forms.TextBox
    Private WithEvents textBoxWDTMax As System.Windows.Forms.TextBox
    Private WithEvents textBoxWDTMin As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents TimerWDT As System.Windows.Forms.Timer

End Class
