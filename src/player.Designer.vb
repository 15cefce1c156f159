<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class player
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
        Me.chkTxt = New System.Windows.Forms.TextBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.Web1 = New System.Windows.Forms.WebBrowser()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'chkTxt
        '
        Me.chkTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkTxt.Location = New System.Drawing.Point(721, 12)
        Me.chkTxt.Name = "chkTxt"
        Me.chkTxt.Size = New System.Drawing.Size(25, 20)
        Me.chkTxt.TabIndex = 91
        Me.chkTxt.Text = "0"
        Me.chkTxt.Visible = False
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTime.Location = New System.Drawing.Point(667, 12)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(25, 20)
        Me.txtTime.TabIndex = 90
        Me.txtTime.Text = "0"
        Me.txtTime.Visible = False
        '
        'Web1
        '
        Me.Web1.AllowWebBrowserDrop = False
        Me.Web1.IsWebBrowserContextMenuEnabled = False
        Me.Web1.Location = New System.Drawing.Point(1, -3)
        Me.Web1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web1.Name = "Web1"
        Me.Web1.ScriptErrorsSuppressed = True
        Me.Web1.Size = New System.Drawing.Size(139, 121)
        Me.Web1.TabIndex = 89
        Me.Web1.TabStop = False
        Me.Web1.WebBrowserShortcutsEnabled = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'chkTimer
        '
        Me.chkTimer.Enabled = True
        Me.chkTimer.Interval = 1000
        '
        'player
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1046, 667)
        Me.Controls.Add(Me.chkTxt)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.Web1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "player"
        Me.Text = "player"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkTxt As System.Windows.Forms.TextBox
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Protected Friend WithEvents Web1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkTimer As System.Windows.Forms.Timer
End Class
