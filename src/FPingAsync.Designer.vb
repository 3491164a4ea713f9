<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPingAsync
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
        Me.LBResultas = New System.Windows.Forms.ListBox()
        Me.BPuebas = New System.Windows.Forms.Button()
        Me.BResultas = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LBResultas
        '
        Me.LBResultas.FormattingEnabled = True
        Me.LBResultas.Location = New System.Drawing.Point(12, 12)
        Me.LBResultas.Name = "LBResultas"
        Me.LBResultas.Size = New System.Drawing.Size(156, 225)
        Me.LBResultas.TabIndex = 2
        '
        'BPuebas
        '
        Me.BPuebas.Location = New System.Drawing.Point(187, 13)
        Me.BPuebas.Name = "BPuebas"
        Me.BPuebas.Size = New System.Drawing.Size(83, 20)
        Me.BPuebas.TabIndex = 5
        Me.BPuebas.Text = "Puebas"
        Me.BPuebas.UseVisualStyleBackColor = True
        '
        'BResultas
        '
        Me.BResultas.Location = New System.Drawing.Point(276, 12)
        Me.BResultas.Name = "BResultas"
        Me.BResultas.Size = New System.Drawing.Size(75, 23)
        Me.BResultas.TabIndex = 7
        Me.BResultas.Text = "Resultas"
        Me.BResultas.UseVisualStyleBackColor = True
        '
        'FPingAsync
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 254)
        Me.Controls.Add(Me.BResultas)
        Me.Controls.Add(Me.BPuebas)
        Me.Controls.Add(Me.LBResultas)
        Me.Name = "FPingAsync"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBResultas As System.Windows.Forms.ListBox
    Friend WithEvents BPuebas As System.Windows.Forms.Button
    Friend WithEvents BResultas As System.Windows.Forms.Button

End Class
