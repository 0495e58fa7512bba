<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.pbCover = New System.Windows.Forms.PictureBox()
        Me.ssWelcome = New System.Windows.Forms.StatusStrip()
        Me.tspbWelcome = New System.Windows.Forms.ToolStripProgressBar()
        CType(Me.pbCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ssWelcome.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbCover
        '
        Me.pbCover.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbCover.Image = CType(resources.GetObject("pbCover.Image"), System.Drawing.Image)
        Me.pbCover.InitialImage = Nothing
        Me.pbCover.Location = New System.Drawing.Point(0, 0)
        Me.pbCover.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.pbCover.Name = "pbCover"
        Me.pbCover.Size = New System.Drawing.Size(339, 504)
        Me.pbCover.TabIndex = 0
        Me.pbCover.TabStop = False
        '
        'ssWelcome
        '
        Me.ssWelcome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspbWelcome})
        Me.ssWelcome.Location = New System.Drawing.Point(0, 480)
        Me.ssWelcome.Name = "ssWelcome"
        Me.ssWelcome.Padding = New System.Windows.Forms.Padding(1, 0, 12, 0)
        Me.ssWelcome.Size = New System.Drawing.Size(339, 24)
        Me.ssWelcome.TabIndex = 1
        Me.ssWelcome.Text = "StatusStrip1"
        '
        'tspbWelcome
        '
        Me.tspbWelcome.Name = "tspbWelcome"
        Me.tspbWelcome.Size = New System.Drawing.Size(320, 18)
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 504)
        Me.Controls.Add(Me.ssWelcome)
        Me.Controls.Add(Me.pbCover)
        Me.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "frmWelcome"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELVAZA - Emergency Response Guide"
        CType(Me.pbCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ssWelcome.ResumeLayout(False)
        Me.ssWelcome.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbCover As System.Windows.Forms.PictureBox
    Friend WithEvents ssWelcome As System.Windows.Forms.StatusStrip
    Friend WithEvents tspbWelcome As System.Windows.Forms.ToolStripProgressBar
End Class
