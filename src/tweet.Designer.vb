<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tweet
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tweet))
		Me.txtTweet = New System.Windows.Forms.RichTextBox
		Me.txtVia = New System.Windows.Forms.RichTextBox
		Me.lblHora = New System.Windows.Forms.LinkLabel
		Me.linkCopy = New System.Windows.Forms.LinkLabel
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.FotoForm = New System.Windows.Forms.PictureBox
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.FotoForm, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txtTweet
		'
		Me.txtTweet.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtTweet.Location = New System.Drawing.Point(68, 13)
		Me.txtTweet.Name = "txtTweet"
		Me.txtTweet.ReadOnly = True
		Me.txtTweet.Size = New System.Drawing.Size(297, 78)
		Me.txtTweet.TabIndex = 7
		Me.txtTweet.Text = ""
		'
		'txtVia
		'
		Me.txtVia.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtVia.Location = New System.Drawing.Point(54, 109)
		Me.txtVia.Name = "txtVia"
		Me.txtVia.ReadOnly = True
		Me.txtVia.Size = New System.Drawing.Size(129, 18)
		Me.txtVia.TabIndex = 10
		Me.txtVia.Text = ""
		'
		'lblHora
		'
		Me.lblHora.AutoSize = True
		Me.lblHora.Location = New System.Drawing.Point(51, 93)
		Me.lblHora.Name = "lblHora"
		Me.lblHora.Size = New System.Drawing.Size(59, 13)
		Me.lblHora.TabIndex = 11
		Me.lblHora.TabStop = True
		Me.lblHora.Text = "LinkLabel1"
		'
		'linkCopy
		'
		Me.linkCopy.AutoSize = True
		Me.linkCopy.Location = New System.Drawing.Point(189, 121)
		Me.linkCopy.Name = "linkCopy"
		Me.linkCopy.Size = New System.Drawing.Size(182, 13)
		Me.linkCopy.TabIndex = 12
		Me.linkCopy.TabStop = True
		Me.linkCopy.Text = "Copiar URL del Tweet para compartir"
		'
		'PictureBox2
		'
		Me.PictureBox2.Image = Global.TweetToMdbSql.My.Resources.Resources.via
		Me.PictureBox2.Location = New System.Drawing.Point(12, 96)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
		Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox2.TabIndex = 6
		Me.PictureBox2.TabStop = False
		'
		'FotoForm
		'
		Me.FotoForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.FotoForm.Cursor = System.Windows.Forms.Cursors.Hand
		Me.FotoForm.Location = New System.Drawing.Point(12, 12)
		Me.FotoForm.Name = "FotoForm"
		Me.FotoForm.Size = New System.Drawing.Size(50, 50)
		Me.FotoForm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.FotoForm.TabIndex = 0
		Me.FotoForm.TabStop = False
		'
		'tweet
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(377, 141)
		Me.Controls.Add(Me.linkCopy)
		Me.Controls.Add(Me.lblHora)
		Me.Controls.Add(Me.txtVia)
		Me.Controls.Add(Me.txtTweet)
		Me.Controls.Add(Me.PictureBox2)
		Me.Controls.Add(Me.FotoForm)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "tweet"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Ver los detalles del Tweet"
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.FotoForm, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents FotoForm As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents txtTweet As System.Windows.Forms.RichTextBox
	Friend WithEvents txtVia As System.Windows.Forms.RichTextBox
	Friend WithEvents lblHora As System.Windows.Forms.LinkLabel
	Friend WithEvents linkCopy As System.Windows.Forms.LinkLabel
End Class
