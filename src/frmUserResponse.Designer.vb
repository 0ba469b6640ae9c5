<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmUserResponse
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserResponse))
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnHoldYes = New System.Windows.Forms.Button()
        Me.btnShipNo = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOKOnly = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(19, 74)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(361, 120)
        Me.lblMessage.TabIndex = 96
        Me.lblMessage.Text = ""
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHoldYes
        '
        Me.btnHoldYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHoldYes.Location = New System.Drawing.Point(19, 207)
        Me.btnHoldYes.Name = "btnHoldYes"
        Me.btnHoldYes.Size = New System.Drawing.Size(78, 30)
        Me.btnHoldYes.TabIndex = 98
        Me.btnHoldYes.Text = "HOLD"
        Me.btnHoldYes.UseVisualStyleBackColor = True
        '
        'btnShipNo
        '
        Me.btnShipNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShipNo.Location = New System.Drawing.Point(103, 207)
        Me.btnShipNo.Name = "btnShipNo"
        Me.btnShipNo.Size = New System.Drawing.Size(78, 30)
        Me.btnShipNo.TabIndex = 98
        Me.btnShipNo.Text = "SHIP"
        Me.btnShipNo.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(187, 207)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(78, 30)
        Me.btnCancel.TabIndex = 98
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOKOnly
        '
        Me.btnOKOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOKOnly.Location = New System.Drawing.Point(271, 207)
        Me.btnOKOnly.Name = "btnOKOnly"
        Me.btnOKOnly.Size = New System.Drawing.Size(78, 30)
        Me.btnOKOnly.TabIndex = 98
        Me.btnOKOnly.Text = "OK"
        Me.btnOKOnly.UseVisualStyleBackColor = True
        '
        'frmUserResponse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(361, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOKOnly)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnShipNo)
        Me.Controls.Add(Me.btnHoldYes)
        Me.Controls.Add(Me.lblMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmUserResponse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMessage As Label
    Friend WithEvents btnHoldYes As Button
    Friend WithEvents btnShipNo As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOKOnly As Button
End Class
