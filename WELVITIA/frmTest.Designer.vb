<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.rtbTest = New System.Windows.Forms.RichTextBox()
        Me.btnCopyTo = New System.Windows.Forms.Button()
        Me.btnCopyFrom = New System.Windows.Forms.Button()
        Me.txtRTF = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(763, 449)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnCopyTo)
        Me.TabPage1.Controls.Add(Me.rtbTest)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(755, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "RichTextBox"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtRTF)
        Me.TabPage2.Controls.Add(Me.btnCopyFrom)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(755, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "RTF Text"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'rtbTest
        '
        Me.rtbTest.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbTest.Location = New System.Drawing.Point(8, 6)
        Me.rtbTest.Name = "rtbTest"
        Me.rtbTest.Size = New System.Drawing.Size(739, 386)
        Me.rtbTest.TabIndex = 0
        Me.rtbTest.Text = ""
        '
        'btnCopyTo
        '
        Me.btnCopyTo.Location = New System.Drawing.Point(8, 394)
        Me.btnCopyTo.Name = "btnCopyTo"
        Me.btnCopyTo.Size = New System.Drawing.Size(127, 23)
        Me.btnCopyTo.TabIndex = 1
        Me.btnCopyTo.Text = "Copy RTF code to Text"
        Me.btnCopyTo.UseVisualStyleBackColor = True
        '
        'btnCopyFrom
        '
        Me.btnCopyFrom.Location = New System.Drawing.Point(8, 392)
        Me.btnCopyFrom.Name = "btnCopyFrom"
        Me.btnCopyFrom.Size = New System.Drawing.Size(108, 23)
        Me.btnCopyFrom.TabIndex = 3
        Me.btnCopyFrom.Text = "Copy Text to RTB"
        Me.btnCopyFrom.UseVisualStyleBackColor = True
        '
        'txtRTF
        '
        Me.txtRTF.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRTF.Location = New System.Drawing.Point(6, 6)
        Me.txtRTF.Multiline = True
        Me.txtRTF.Name = "txtRTF"
        Me.txtRTF.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRTF.Size = New System.Drawing.Size(743, 380)
        Me.txtRTF.TabIndex = 4
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 449)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnCopyTo As System.Windows.Forms.Button
    Friend WithEvents rtbTest As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtRTF As System.Windows.Forms.TextBox
    Friend WithEvents btnCopyFrom As System.Windows.Forms.Button
End Class
