<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TPTimeLine = New System.Windows.Forms.TabControl
        Me.TabTimeline = New System.Windows.Forms.TabPage
        Me.dtvTimeLine = New System.Windows.Forms.DataGridView
        Me.fecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tweet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fuente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnOauth = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Barra = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Estado = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripMenuItem
        Me.separador1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Carga = New System.Windows.Forms.Button
        Me.BMDB = New System.Windows.Forms.Button
        Me.CargaA = New System.Windows.Forms.CheckBox
        Me.BSQL = New System.Windows.Forms.Button
        Me.Informacion = New System.Windows.Forms.RichTextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.favoritos = New System.Windows.Forms.CheckBox
        Me.Bparada = New System.Windows.Forms.Button
        Me.InfoDobleclic = New System.Windows.Forms.Label
        Me.verbase = New System.Windows.Forms.Button
        Me.Bcarpeta = New System.Windows.Forms.Button
        Me.TPTimeLine.SuspendLayout()
        Me.TabTimeline.SuspendLayout()
        CType(Me.dtvTimeLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TPTimeLine
        '
        resources.ApplyResources(Me.TPTimeLine, "TPTimeLine")
        Me.TPTimeLine.Controls.Add(Me.TabTimeline)
        Me.TPTimeLine.Name = "TPTimeLine"
        Me.TPTimeLine.SelectedIndex = 0
        '
        'TabTimeline
        '
        Me.TabTimeline.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabTimeline.Controls.Add(Me.dtvTimeLine)
        resources.ApplyResources(Me.TabTimeline, "TabTimeline")
        Me.TabTimeline.Name = "TabTimeline"
        Me.TabTimeline.UseVisualStyleBackColor = True
        '
        'dtvTimeLine
        '
        Me.dtvTimeLine.AllowUserToAddRows = False
        Me.dtvTimeLine.AllowUserToDeleteRows = False
        Me.dtvTimeLine.AllowUserToResizeColumns = False
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtvTimeLine.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtvTimeLine.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dtvTimeLine.BackgroundColor = System.Drawing.SystemColors.ActiveCaption
        Me.dtvTimeLine.CausesValidation = False
        Me.dtvTimeLine.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedVertical
        Me.dtvTimeLine.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dtvTimeLine.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtvTimeLine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtvTimeLine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtvTimeLine.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fecha, Me.Tweet, Me.id, Me.Fuente, Me.Column4, Me.Column2, Me.Column1})
        Me.dtvTimeLine.GridColor = System.Drawing.SystemColors.ActiveCaptionText
        resources.ApplyResources(Me.dtvTimeLine, "dtvTimeLine")
        Me.dtvTimeLine.MultiSelect = False
        Me.dtvTimeLine.Name = "dtvTimeLine"
        Me.dtvTimeLine.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.HotTrack
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtvTimeLine.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dtvTimeLine.RowHeadersVisible = False
        Me.dtvTimeLine.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dtvTimeLine.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtvTimeLine.RowTemplate.ErrorText = "Error Recibiendo Datos"
        Me.dtvTimeLine.RowTemplate.ReadOnly = True
        '
        'fecha
        '
        Me.fecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fecha.DefaultCellStyle = DataGridViewCellStyle3
        Me.fecha.FillWeight = 60.9137!
        resources.ApplyResources(Me.fecha, "fecha")
        Me.fecha.MaxInputLength = 100
        Me.fecha.Name = "fecha"
        Me.fecha.ReadOnly = True
        Me.fecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tweet
        '
        Me.Tweet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tweet.DefaultCellStyle = DataGridViewCellStyle5
        Me.Tweet.FillWeight = 139.0863!
        resources.ApplyResources(Me.Tweet, "Tweet")
        Me.Tweet.MaxInputLength = 140
        Me.Tweet.Name = "Tweet"
        Me.Tweet.ReadOnly = True
        Me.Tweet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tweet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'id
        '
        resources.ApplyResources(Me.id, "id")
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        '
        'Fuente
        '
        resources.ApplyResources(Me.Fuente, "Fuente")
        Me.Fuente.Name = "Fuente"
        Me.Fuente.ReadOnly = True
        '
        'Column4
        '
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column2
        '
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column1
        '
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'btnOauth
        '
        Me.btnOauth.BackColor = System.Drawing.Color.Gainsboro
        Me.btnOauth.ForeColor = System.Drawing.Color.MidnightBlue
        resources.ApplyResources(Me.btnOauth, "btnOauth")
        Me.btnOauth.Name = "btnOauth"
        Me.btnOauth.UseVisualStyleBackColor = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Barra, Me.ToolStripStatusLabel1, Me.Estado})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'Barra
        '
        Me.Barra.Name = "Barra"
        resources.ApplyResources(Me.Barra, "Barra")
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'Estado
        '
        Me.Estado.ForeColor = System.Drawing.Color.Maroon
        Me.Estado.Name = "Estado"
        resources.ApplyResources(Me.Estado, "Estado")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox1, Me.separador1, Me.AcercaDeToolStripMenuItem1, Me.ToolStripMenuItem2})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Image = My.Resources.Resources.via
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        resources.ApplyResources(Me.ToolStripTextBox1, "ToolStripTextBox1")
        '
        'separador1
        '
        Me.separador1.Name = "separador1"
        resources.ApplyResources(Me.separador1, "separador1")
        '
        'AcercaDeToolStripMenuItem1
        '
        Me.AcercaDeToolStripMenuItem1.Image = My.Resources.Resources.user_32
        Me.AcercaDeToolStripMenuItem1.Name = "AcercaDeToolStripMenuItem1"
        resources.ApplyResources(Me.AcercaDeToolStripMenuItem1, "AcercaDeToolStripMenuItem1")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.Image_32
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        resources.ApplyResources(Me.AcercaDeToolStripMenuItem, "AcercaDeToolStripMenuItem")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.twitter_32
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Carga
        '
        Me.Carga.BackColor = System.Drawing.Color.Gainsboro
        Me.Carga.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(Me.Carga, "Carga")
        Me.Carga.Name = "Carga"
        Me.Carga.UseVisualStyleBackColor = False
        '
        'BMDB
        '
        resources.ApplyResources(Me.BMDB, "BMDB")
        Me.BMDB.Name = "BMDB"
        Me.BMDB.UseVisualStyleBackColor = True
        '
        'CargaA
        '
        resources.ApplyResources(Me.CargaA, "CargaA")
        Me.CargaA.Name = "CargaA"
        Me.CargaA.UseVisualStyleBackColor = True
        '
        'BSQL
        '
        resources.ApplyResources(Me.BSQL, "BSQL")
        Me.BSQL.Name = "BSQL"
        Me.BSQL.UseVisualStyleBackColor = True
        '
        'Informacion
        '
        resources.ApplyResources(Me.Informacion, "Informacion")
        Me.Informacion.Name = "Informacion"
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'favoritos
        '
        resources.ApplyResources(Me.favoritos, "favoritos")
        Me.favoritos.Name = "favoritos"
        Me.favoritos.UseVisualStyleBackColor = True
        '
        'Bparada
        '
        resources.ApplyResources(Me.Bparada, "Bparada")
        Me.Bparada.Name = "Bparada"
        Me.Bparada.UseVisualStyleBackColor = True
        '
        'InfoDobleclic
        '
        resources.ApplyResources(Me.InfoDobleclic, "InfoDobleclic")
        Me.InfoDobleclic.Name = "InfoDobleclic"
        '
        'verbase
        '
        resources.ApplyResources(Me.verbase, "verbase")
        Me.verbase.Name = "verbase"
        Me.verbase.UseVisualStyleBackColor = True
        '
        'Bcarpeta
        '
        resources.ApplyResources(Me.Bcarpeta, "Bcarpeta")
        Me.Bcarpeta.Name = "Bcarpeta"
        Me.Bcarpeta.UseVisualStyleBackColor = True
        '
        'Principal
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.verbase)
        Me.Controls.Add(Me.InfoDobleclic)
        Me.Controls.Add(Me.Bparada)
        Me.Controls.Add(Me.favoritos)
        Me.Controls.Add(Me.BSQL)
        Me.Controls.Add(Me.CargaA)
        Me.Controls.Add(Me.BMDB)
        Me.Controls.Add(Me.Carga)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnOauth)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TPTimeLine)
        Me.Controls.Add(Me.Informacion)
        Me.Controls.Add(Me.Bcarpeta)
        Me.MaximizeBox = False
        Me.Name = "Principal"
        Me.TPTimeLine.ResumeLayout(False)
        Me.TabTimeline.ResumeLayout(False)
        CType(Me.dtvTimeLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TPTimeLine As System.Windows.Forms.TabControl
    Friend WithEvents TabTimeline As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents dtvTimeLine As System.Windows.Forms.DataGridView
    Friend WithEvents btnOauth As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Carga As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BMDB As System.Windows.Forms.Button
    Friend WithEvents CargaA As System.Windows.Forms.CheckBox
    Friend WithEvents BSQL As System.Windows.Forms.Button
    Friend WithEvents Informacion As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Barra As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Estado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents favoritos As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separador1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bparada As System.Windows.Forms.Button
    Friend WithEvents InfoDobleclic As System.Windows.Forms.Label
    Friend WithEvents fecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tweet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fuente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents verbase As System.Windows.Forms.Button
    Friend WithEvents Bcarpeta As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
