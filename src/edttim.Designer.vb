<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class edttim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(edttim))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.minstextbox = New System.Windows.Forms.TextBox()
        Me.secsTextBox = New System.Windows.Forms.TextBox()
        Me.hrsTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nmbrBox = New System.Windows.Forms.TextBox()
        Me.totalTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.totalButton = New System.Windows.Forms.Button()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(16, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Minutes"
        Me.Label4.Visible = False
        '
        'minstextbox
        '
        Me.minstextbox.Location = New System.Drawing.Point(12, 116)
        Me.minstextbox.Name = "minstextbox"
        Me.minstextbox.Size = New System.Drawing.Size(100, 20)
        Me.minstextbox.TabIndex = 103
        Me.minstextbox.Visible = False
        '
        'secsTextBox
        '
        Me.secsTextBox.Location = New System.Drawing.Point(15, 155)
        Me.secsTextBox.Name = "secsTextBox"
        Me.secsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.secsTextBox.TabIndex = 104
        Me.secsTextBox.Visible = False
        '
        'hrsTextBox
        '
        Me.hrsTextBox.Location = New System.Drawing.Point(12, 77)
        Me.hrsTextBox.Name = "hrsTextBox"
        Me.hrsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.hrsTextBox.TabIndex = 102
        Me.hrsTextBox.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(16, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Seconds:"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(12, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Hours"
        Me.Label2.Visible = False
        '
        'nmbrBox
        '
        Me.nmbrBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nmbrBox.Location = New System.Drawing.Point(36, 38)
        Me.nmbrBox.Name = "nmbrBox"
        Me.nmbrBox.Size = New System.Drawing.Size(31, 20)
        Me.nmbrBox.TabIndex = 108
        Me.nmbrBox.TabStop = False
        Me.nmbrBox.Text = "0"
        '
        'totalTextBox
        '
        Me.totalTextBox.Location = New System.Drawing.Point(156, 69)
        Me.totalTextBox.Name = "totalTextBox"
        Me.totalTextBox.Size = New System.Drawing.Size(71, 20)
        Me.totalTextBox.TabIndex = 106
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(146, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Total Seconds:"
        '
        'totalButton
        '
        Me.totalButton.Location = New System.Drawing.Point(5, 181)
        Me.totalButton.Name = "totalButton"
        Me.totalButton.Size = New System.Drawing.Size(71, 20)
        Me.totalButton.TabIndex = 112
        Me.totalButton.Text = "Total"
        Me.totalButton.UseVisualStyleBackColor = True
        Me.totalButton.Visible = False
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTime.Location = New System.Drawing.Point(278, 38)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(31, 20)
        Me.txtTime.TabIndex = 113
        Me.txtTime.TabStop = False
        Me.txtTime.Text = "0"
        Me.txtTime.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(156, 92)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 20)
        Me.Button1.TabIndex = 114
        Me.Button1.Text = "Reset"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'edttim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SaddleBrown
        Me.ClientSize = New System.Drawing.Size(397, 201)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.totalButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.minstextbox)
        Me.Controls.Add(Me.secsTextBox)
        Me.Controls.Add(Me.hrsTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nmbrBox)
        Me.Controls.Add(Me.totalTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "edttim"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reset Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents minstextbox As System.Windows.Forms.TextBox
    Friend WithEvents secsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hrsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nmbrBox As System.Windows.Forms.TextBox
    Friend WithEvents totalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents totalButton As System.Windows.Forms.Button
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
