<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class url_short
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(url_short))
		Me.txtURL = New System.Windows.Forms.TextBox
		Me.lblURL = New System.Windows.Forms.Label
		Me.btnURL = New System.Windows.Forms.Button
		Me.linkIRPE = New System.Windows.Forms.LinkLabel
		Me.SuspendLayout()
		'
		'txtURL
		'
		Me.txtURL.Location = New System.Drawing.Point(46, 22)
		Me.txtURL.Name = "txtURL"
		Me.txtURL.Size = New System.Drawing.Size(356, 20)
		Me.txtURL.TabIndex = 0
		'
		'lblURL
		'
		Me.lblURL.AutoSize = True
		Me.lblURL.Location = New System.Drawing.Point(13, 25)
		Me.lblURL.Name = "lblURL"
		Me.lblURL.Size = New System.Drawing.Size(32, 13)
		Me.lblURL.TabIndex = 1
		Me.lblURL.Text = "URL:"
		'
		'btnURL
		'
		Me.btnURL.Location = New System.Drawing.Point(290, 49)
		Me.btnURL.Name = "btnURL"
		Me.btnURL.Size = New System.Drawing.Size(111, 23)
		Me.btnURL.TabIndex = 2
		Me.btnURL.Text = "Acortar!!!"
		Me.btnURL.UseVisualStyleBackColor = True
		'
		'linkIRPE
		'
		Me.linkIRPE.AutoSize = True
		Me.linkIRPE.Location = New System.Drawing.Point(16, 58)
		Me.linkIRPE.Name = "linkIRPE"
		Me.linkIRPE.Size = New System.Drawing.Size(87, 13)
		Me.linkIRPE.TabIndex = 3
		Me.linkIRPE.TabStop = True
		Me.linkIRPE.Text = "Powered By ir.pe"
		'
		'url_short
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(414, 96)
		Me.Controls.Add(Me.linkIRPE)
		Me.Controls.Add(Me.btnURL)
		Me.Controls.Add(Me.lblURL)
		Me.Controls.Add(Me.txtURL)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximumSize = New System.Drawing.Size(420, 120)
		Me.MinimumSize = New System.Drawing.Size(420, 120)
		Me.Name = "url_short"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Acortando una URL"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtURL As System.Windows.Forms.TextBox
	Friend WithEvents lblURL As System.Windows.Forms.Label
	Friend WithEvents btnURL As System.Windows.Forms.Button
    Friend WithEvents linkIRPE As System.Windows.Forms.LinkLabel
End Class
