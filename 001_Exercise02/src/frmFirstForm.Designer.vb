<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFirstForm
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
        Me.btnShowSecondForm = New System.Windows.Forms.Button()
        Me.btnShowThirdForm = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnShowSecondForm
        '
        Me.btnShowSecondForm.Location = New System.Drawing.Point(83, 80)
        Me.btnShowSecondForm.Name = "btnShowSecondForm"
        Me.btnShowSecondForm.Size = New System.Drawing.Size(119, 23)
        Me.btnShowSecondForm.TabIndex = 0
        Me.btnShowSecondForm.Text = "Show Form 2"
        Me.btnShowSecondForm.UseVisualStyleBackColor = True
        '
        'btnShowThirdForm
        '
        Me.btnShowThirdForm.Location = New System.Drawing.Point(83, 119)
        Me.btnShowThirdForm.Name = "btnShowThirdForm"
        Me.btnShowThirdForm.Size = New System.Drawing.Size(119, 23)
        Me.btnShowThirdForm.TabIndex = 1
        Me.btnShowThirdForm.Text = "Show Form 3"
        Me.btnShowThirdForm.UseVisualStyleBackColor = True
        '
        'frmFirstForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.btnShowThirdForm)
        Me.Controls.Add(Me.btnShowSecondForm)
        Me.Name = "frmFirstForm"
        Me.Text = "First Form"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnShowSecondForm As Button
    Friend WithEvents btnShowThirdForm As Button
End Class
