<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestBinName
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
        Me.txtBinName = New System.Windows.Forms.TextBox
        Me.lblBinName = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnSkip = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtBinName
        '
        Me.txtBinName.Location = New System.Drawing.Point(28, 25)
        Me.txtBinName.Name = "txtBinName"
        Me.txtBinName.Size = New System.Drawing.Size(199, 20)
        Me.txtBinName.TabIndex = 0
        '
        'lblBinName
        '
        Me.lblBinName.AutoSize = True
        Me.lblBinName.Location = New System.Drawing.Point(25, 9)
        Me.lblBinName.Name = "lblBinName"
        Me.lblBinName.Size = New System.Drawing.Size(125, 13)
        Me.lblBinName.TabIndex = 1
        Me.lblBinName.Text = "Please enter a Bin name:"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(51, 68)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(73, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnSkip
        '
        Me.btnSkip.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSkip.Location = New System.Drawing.Point(130, 68)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(73, 23)
        Me.btnSkip.TabIndex = 3
        Me.btnSkip.Text = "Skip"
        Me.btnSkip.UseVisualStyleBackColor = True
        '
        'frmRequestBinName
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnSkip
        Me.ClientSize = New System.Drawing.Size(257, 105)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSkip)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblBinName)
        Me.Controls.Add(Me.txtBinName)
        Me.MaximumSize = New System.Drawing.Size(273, 144)
        Me.MinimumSize = New System.Drawing.Size(273, 144)
        Me.Name = "frmRequestBinName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bin name required"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBinName As System.Windows.Forms.TextBox
    Friend WithEvents lblBinName As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnSkip As System.Windows.Forms.Button
End Class
