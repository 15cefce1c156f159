<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class edthrsminsecs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(edthrsminsecs))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.minstextbox = New System.Windows.Forms.TextBox()
        Me.doneButton = New System.Windows.Forms.Button()
        Me.secsTextBox = New System.Windows.Forms.TextBox()
        Me.hoursTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nmbrBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(111, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "Minutes"
        '
        'minstextbox
        '
        Me.minstextbox.Location = New System.Drawing.Point(114, 99)
        Me.minstextbox.Name = "minstextbox"
        Me.minstextbox.Size = New System.Drawing.Size(100, 20)
        Me.minstextbox.TabIndex = 101
        '
        'doneButton
        '
        Me.doneButton.Location = New System.Drawing.Point(124, 165)
        Me.doneButton.Name = "doneButton"
        Me.doneButton.Size = New System.Drawing.Size(71, 20)
        Me.doneButton.TabIndex = 103
        Me.doneButton.Text = "Done"
        Me.doneButton.UseVisualStyleBackColor = True
        '
        'secsTextBox
        '
        Me.secsTextBox.Location = New System.Drawing.Point(114, 138)
        Me.secsTextBox.Name = "secsTextBox"
        Me.secsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.secsTextBox.TabIndex = 102
        '
        'hoursTextBox
        '
        Me.hoursTextBox.Location = New System.Drawing.Point(114, 57)
        Me.hoursTextBox.Name = "hoursTextBox"
        Me.hoursTextBox.Size = New System.Drawing.Size(100, 20)
        Me.hoursTextBox.TabIndex = 100
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(111, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Seconds:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(111, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Hours"
        '
        'nmbrBox
        '
        Me.nmbrBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nmbrBox.Location = New System.Drawing.Point(254, 12)
        Me.nmbrBox.Name = "nmbrBox"
        Me.nmbrBox.Size = New System.Drawing.Size(31, 20)
        Me.nmbrBox.TabIndex = 109
        Me.nmbrBox.TabStop = False
        Me.nmbrBox.Text = "0"
        Me.nmbrBox.Visible = False
        '
        'edthrsminsecs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(329, 249)
        Me.Controls.Add(Me.nmbrBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.minstextbox)
        Me.Controls.Add(Me.doneButton)
        Me.Controls.Add(Me.secsTextBox)
        Me.Controls.Add(Me.hoursTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "edthrsminsecs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Total Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents minstextbox As System.Windows.Forms.TextBox
    Friend WithEvents doneButton As System.Windows.Forms.Button
    Friend WithEvents secsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hoursTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nmbrBox As System.Windows.Forms.TextBox
End Class
