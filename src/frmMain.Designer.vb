<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.btnAverage = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnAverage
        '
        Me.btnAverage.Location = New System.Drawing.Point(12, 14)
        Me.btnAverage.Name = "btnAverage"
        Me.btnAverage.Size = New System.Drawing.Size(246, 23)
        Me.btnAverage.TabIndex = 0
        Me.btnAverage.Text = "Click to Begin Averaging"
        Me.btnAverage.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 49)
        Me.Controls.Add(Me.btnAverage)
        Me.Name = "frmMain"
        Me.Text = "Pretest Do Loop Example 3"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAverage As System.Windows.Forms.Button

End Class
