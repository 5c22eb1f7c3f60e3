<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IWEInterpretor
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
        Me.Code = New System.Windows.Forms.TextBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ParseButton = New System.Windows.Forms.Button()
        Me.RunAllButton = New System.Windows.Forms.Button()
        Me.CompileButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Code
        '
        Me.Code.AcceptsReturn = True
        Me.Code.AcceptsTab = True
        Me.Code.Location = New System.Drawing.Point(12, 12)
        Me.Code.Multiline = True
        Me.Code.Name = "Code"
        Me.Code.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Code.Size = New System.Drawing.Size(520, 370)
        Me.Code.TabIndex = 0
        Me.Code.WordWrap = False
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(544, 12)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(339, 370)
        Me.TreeView1.TabIndex = 1
        '
        'ParseButton
        '
        Me.ParseButton.Location = New System.Drawing.Point(12, 390)
        Me.ParseButton.Name = "ParseButton"
        Me.ParseButton.Size = New System.Drawing.Size(75, 28)
        Me.ParseButton.TabIndex = 2
        Me.ParseButton.Text = "Parse"
        Me.ParseButton.UseVisualStyleBackColor = True
        '
        'RunAllButton
        '
        Me.RunAllButton.Location = New System.Drawing.Point(93, 390)
        Me.RunAllButton.Name = "RunAllButton"
        Me.RunAllButton.Size = New System.Drawing.Size(75, 28)
        Me.RunAllButton.TabIndex = 3
        Me.RunAllButton.Text = "Run all"
        Me.RunAllButton.UseVisualStyleBackColor = True
        '
        'CompileButton
        '
        Me.CompileButton.Location = New System.Drawing.Point(174, 390)
        Me.CompileButton.Name = "CompileButton"
        Me.CompileButton.Size = New System.Drawing.Size(75, 28)
        Me.CompileButton.TabIndex = 4
        Me.CompileButton.Text = "Compile"
        Me.CompileButton.UseVisualStyleBackColor = True
        '
        'IWEInterpretor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 430)
        Me.Controls.Add(Me.CompileButton)
        Me.Controls.Add(Me.RunAllButton)
        Me.Controls.Add(Me.ParseButton)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Code)
        Me.Name = "IWEInterpretor"
        Me.Text = "IWEInterpretor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Code As System.Windows.Forms.TextBox
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ParseButton As System.Windows.Forms.Button
    Friend WithEvents RunAllButton As System.Windows.Forms.Button
    Friend WithEvents CompileButton As System.Windows.Forms.Button
End Class
