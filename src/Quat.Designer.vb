<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Quat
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
        Me.qsaved = New System.Windows.Forms.TextBox()
        Me.qloaded = New System.Windows.Forms.TextBox()
        Me.qorig = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'qsaved
        '
        Me.qsaved.Location = New System.Drawing.Point(24, 126)
        Me.qsaved.Name = "qsaved"
        Me.qsaved.Size = New System.Drawing.Size(375, 22)
        Me.qsaved.TabIndex = 0
        '
        'qloaded
        '
        Me.qloaded.Location = New System.Drawing.Point(24, 98)
        Me.qloaded.Name = "qloaded"
        Me.qloaded.Size = New System.Drawing.Size(375, 22)
        Me.qloaded.TabIndex = 1
        '
        'qorig
        '
        Me.qorig.Location = New System.Drawing.Point(24, 70)
        Me.qorig.Name = "qorig"
        Me.qorig.Size = New System.Drawing.Size(375, 22)
        Me.qorig.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(405, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(405, 125)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Quat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 430)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.qorig)
        Me.Controls.Add(Me.qloaded)
        Me.Controls.Add(Me.qsaved)
        Me.Name = "Quat"
        Me.Text = "Quat"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents qsaved As System.Windows.Forms.TextBox
    Friend WithEvents qloaded As System.Windows.Forms.TextBox
    Friend WithEvents qorig As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
