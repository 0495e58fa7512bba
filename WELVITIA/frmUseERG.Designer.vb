<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUseERG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUseERG))
        Me.rtbUseERG = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtbUseERG
        '
        Me.rtbUseERG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbUseERG.Location = New System.Drawing.Point(5, 3)
        Me.rtbUseERG.Name = "rtbUseERG"
        Me.rtbUseERG.ReadOnly = True
        Me.rtbUseERG.Size = New System.Drawing.Size(727, 392)
        Me.rtbUseERG.TabIndex = 0
        Me.rtbUseERG.Text = ""
        '
        'frmUseERG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 399)
        Me.Controls.Add(Me.rtbUseERG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUseERG"
        Me.Text = "How to use ERG"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbUseERG As System.Windows.Forms.RichTextBox
End Class
