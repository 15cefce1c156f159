<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scnds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(scnds))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.totalTextBox = New System.Windows.Forms.TextBox()
        Me.nmbrBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.hoursTextBox = New System.Windows.Forms.TextBox()
        Me.secsTextBox = New System.Windows.Forms.TextBox()
        Me.calkButton = New System.Windows.Forms.Button()
        Me.minstextbox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(211, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Total Seconds:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(228, 156)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 20)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'totalTextBox
        '
        Me.totalTextBox.Location = New System.Drawing.Point(214, 132)
        Me.totalTextBox.Name = "totalTextBox"
        Me.totalTextBox.Size = New System.Drawing.Size(100, 20)
        Me.totalTextBox.TabIndex = 5
        '
        'nmbrBox
        '
        Me.nmbrBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nmbrBox.Location = New System.Drawing.Point(31, 12)
        Me.nmbrBox.Name = "nmbrBox"
        Me.nmbrBox.Size = New System.Drawing.Size(31, 20)
        Me.nmbrBox.TabIndex = 92
        Me.nmbrBox.TabStop = False
        Me.nmbrBox.Text = "0"
        Me.nmbrBox.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(89, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "Hours"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(89, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Seconds:"
        '
        'hoursTextBox
        '
        Me.hoursTextBox.Location = New System.Drawing.Point(92, 51)
        Me.hoursTextBox.Name = "hoursTextBox"
        Me.hoursTextBox.Size = New System.Drawing.Size(100, 20)
        Me.hoursTextBox.TabIndex = 1
        '
        'secsTextBox
        '
        Me.secsTextBox.Location = New System.Drawing.Point(92, 132)
        Me.secsTextBox.Name = "secsTextBox"
        Me.secsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.secsTextBox.TabIndex = 3
        '
        'calkButton
        '
        Me.calkButton.Location = New System.Drawing.Point(92, 156)
        Me.calkButton.Name = "calkButton"
        Me.calkButton.Size = New System.Drawing.Size(71, 20)
        Me.calkButton.TabIndex = 4
        Me.calkButton.Text = "Total"
        Me.calkButton.UseVisualStyleBackColor = True
        '
        'minstextbox
        '
        Me.minstextbox.Location = New System.Drawing.Point(92, 93)
        Me.minstextbox.Name = "minstextbox"
        Me.minstextbox.Size = New System.Drawing.Size(100, 20)
        Me.minstextbox.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(89, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Minutes"
        '
        'scnds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(389, 209)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.minstextbox)
        Me.Controls.Add(Me.calkButton)
        Me.Controls.Add(Me.secsTextBox)
        Me.Controls.Add(Me.hoursTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nmbrBox)
        Me.Controls.Add(Me.totalTextBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "scnds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video  Seconds"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents totalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents nmbrBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents secsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents calkButton As System.Windows.Forms.Button
    Friend WithEvents minstextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
