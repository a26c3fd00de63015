<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmElegirIdiomas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents EtTitulo As System.Windows.Forms.Label
    Friend WithEvents EtComentarios As System.Windows.Forms.Label
    Friend WithEvents CmbIdiomas As System.Windows.Forms.ComboBox
    Friend WithEvents BtnContinuar As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmElegirIdiomas))
        Me.CmbIdiomas = New System.Windows.Forms.ComboBox
        Me.EtTitulo = New System.Windows.Forms.Label
        Me.EtComentarios = New System.Windows.Forms.Label
        Me.BtnContinuar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'CmbIdiomas
        '
        Me.CmbIdiomas.AccessibleDescription = resources.GetString("CmbIdiomas.AccessibleDescription")
        Me.CmbIdiomas.AccessibleName = resources.GetString("CmbIdiomas.AccessibleName")
        Me.CmbIdiomas.Anchor = CType(resources.GetObject("CmbIdiomas.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.CmbIdiomas.BackgroundImage = CType(resources.GetObject("CmbIdiomas.BackgroundImage"), System.Drawing.Image)
        Me.CmbIdiomas.Dock = CType(resources.GetObject("CmbIdiomas.Dock"), System.Windows.Forms.DockStyle)
        Me.CmbIdiomas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIdiomas.Enabled = CType(resources.GetObject("CmbIdiomas.Enabled"), Boolean)
        Me.CmbIdiomas.Font = CType(resources.GetObject("CmbIdiomas.Font"), System.Drawing.Font)
        Me.CmbIdiomas.ImeMode = CType(resources.GetObject("CmbIdiomas.ImeMode"), System.Windows.Forms.ImeMode)
        Me.CmbIdiomas.IntegralHeight = CType(resources.GetObject("CmbIdiomas.IntegralHeight"), Boolean)
        Me.CmbIdiomas.ItemHeight = CType(resources.GetObject("CmbIdiomas.ItemHeight"), Integer)
        Me.CmbIdiomas.Location = CType(resources.GetObject("CmbIdiomas.Location"), System.Drawing.Point)
        Me.CmbIdiomas.MaxDropDownItems = CType(resources.GetObject("CmbIdiomas.MaxDropDownItems"), Integer)
        Me.CmbIdiomas.MaxLength = CType(resources.GetObject("CmbIdiomas.MaxLength"), Integer)
        Me.CmbIdiomas.Name = "CmbIdiomas"
        Me.CmbIdiomas.RightToLeft = CType(resources.GetObject("CmbIdiomas.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.CmbIdiomas.Size = CType(resources.GetObject("CmbIdiomas.Size"), System.Drawing.Size)
        Me.CmbIdiomas.TabIndex = CType(resources.GetObject("CmbIdiomas.TabIndex"), Integer)
        Me.CmbIdiomas.Text = resources.GetString("CmbIdiomas.Text")
        Me.CmbIdiomas.Visible = CType(resources.GetObject("CmbIdiomas.Visible"), Boolean)
        '
        'EtTitulo
        '
        Me.EtTitulo.AccessibleDescription = resources.GetString("EtTitulo.AccessibleDescription")
        Me.EtTitulo.AccessibleName = resources.GetString("EtTitulo.AccessibleName")
        Me.EtTitulo.Anchor = CType(resources.GetObject("EtTitulo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EtTitulo.AutoSize = CType(resources.GetObject("EtTitulo.AutoSize"), Boolean)
        Me.EtTitulo.Dock = CType(resources.GetObject("EtTitulo.Dock"), System.Windows.Forms.DockStyle)
        Me.EtTitulo.Enabled = CType(resources.GetObject("EtTitulo.Enabled"), Boolean)
        Me.EtTitulo.Font = CType(resources.GetObject("EtTitulo.Font"), System.Drawing.Font)
        Me.EtTitulo.Image = CType(resources.GetObject("EtTitulo.Image"), System.Drawing.Image)
        Me.EtTitulo.ImageAlign = CType(resources.GetObject("EtTitulo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.EtTitulo.ImageIndex = CType(resources.GetObject("EtTitulo.ImageIndex"), Integer)
        Me.EtTitulo.ImeMode = CType(resources.GetObject("EtTitulo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EtTitulo.Location = CType(resources.GetObject("EtTitulo.Location"), System.Drawing.Point)
        Me.EtTitulo.Name = "EtTitulo"
        Me.EtTitulo.RightToLeft = CType(resources.GetObject("EtTitulo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EtTitulo.Size = CType(resources.GetObject("EtTitulo.Size"), System.Drawing.Size)
        Me.EtTitulo.TabIndex = CType(resources.GetObject("EtTitulo.TabIndex"), Integer)
        Me.EtTitulo.Text = resources.GetString("EtTitulo.Text")
        Me.EtTitulo.TextAlign = CType(resources.GetObject("EtTitulo.TextAlign"), System.Drawing.ContentAlignment)
        Me.EtTitulo.Visible = CType(resources.GetObject("EtTitulo.Visible"), Boolean)
        '
        'EtComentarios
        '
        Me.EtComentarios.AccessibleDescription = resources.GetString("EtComentarios.AccessibleDescription")
        Me.EtComentarios.AccessibleName = resources.GetString("EtComentarios.AccessibleName")
        Me.EtComentarios.Anchor = CType(resources.GetObject("EtComentarios.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.EtComentarios.AutoSize = CType(resources.GetObject("EtComentarios.AutoSize"), Boolean)
        Me.EtComentarios.Dock = CType(resources.GetObject("EtComentarios.Dock"), System.Windows.Forms.DockStyle)
        Me.EtComentarios.Enabled = CType(resources.GetObject("EtComentarios.Enabled"), Boolean)
        Me.EtComentarios.Font = CType(resources.GetObject("EtComentarios.Font"), System.Drawing.Font)
        Me.EtComentarios.Image = CType(resources.GetObject("EtComentarios.Image"), System.Drawing.Image)
        Me.EtComentarios.ImageAlign = CType(resources.GetObject("EtComentarios.ImageAlign"), System.Drawing.ContentAlignment)
        Me.EtComentarios.ImageIndex = CType(resources.GetObject("EtComentarios.ImageIndex"), Integer)
        Me.EtComentarios.ImeMode = CType(resources.GetObject("EtComentarios.ImeMode"), System.Windows.Forms.ImeMode)
        Me.EtComentarios.Location = CType(resources.GetObject("EtComentarios.Location"), System.Drawing.Point)
        Me.EtComentarios.Name = "EtComentarios"
        Me.EtComentarios.RightToLeft = CType(resources.GetObject("EtComentarios.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.EtComentarios.Size = CType(resources.GetObject("EtComentarios.Size"), System.Drawing.Size)
        Me.EtComentarios.TabIndex = CType(resources.GetObject("EtComentarios.TabIndex"), Integer)
        Me.EtComentarios.Text = resources.GetString("EtComentarios.Text")
        Me.EtComentarios.TextAlign = CType(resources.GetObject("EtComentarios.TextAlign"), System.Drawing.ContentAlignment)
        Me.EtComentarios.Visible = CType(resources.GetObject("EtComentarios.Visible"), Boolean)
        '
        'BtnContinuar
        '
        Me.BtnContinuar.AccessibleDescription = resources.GetString("BtnContinuar.AccessibleDescription")
        Me.BtnContinuar.AccessibleName = resources.GetString("BtnContinuar.AccessibleName")
        Me.BtnContinuar.Anchor = CType(resources.GetObject("BtnContinuar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.BtnContinuar.BackgroundImage = CType(resources.GetObject("BtnContinuar.BackgroundImage"), System.Drawing.Image)
        Me.BtnContinuar.Dock = CType(resources.GetObject("BtnContinuar.Dock"), System.Windows.Forms.DockStyle)
        Me.BtnContinuar.Enabled = CType(resources.GetObject("BtnContinuar.Enabled"), Boolean)
        Me.BtnContinuar.FlatStyle = CType(resources.GetObject("BtnContinuar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.BtnContinuar.Font = CType(resources.GetObject("BtnContinuar.Font"), System.Drawing.Font)
        Me.BtnContinuar.Image = CType(resources.GetObject("BtnContinuar.Image"), System.Drawing.Image)
        Me.BtnContinuar.ImageAlign = CType(resources.GetObject("BtnContinuar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.BtnContinuar.ImageIndex = CType(resources.GetObject("BtnContinuar.ImageIndex"), Integer)
        Me.BtnContinuar.ImeMode = CType(resources.GetObject("BtnContinuar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.BtnContinuar.Location = CType(resources.GetObject("BtnContinuar.Location"), System.Drawing.Point)
        Me.BtnContinuar.Name = "BtnContinuar"
        Me.BtnContinuar.RightToLeft = CType(resources.GetObject("BtnContinuar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.BtnContinuar.Size = CType(resources.GetObject("BtnContinuar.Size"), System.Drawing.Size)
        Me.BtnContinuar.TabIndex = CType(resources.GetObject("BtnContinuar.TabIndex"), Integer)
        Me.BtnContinuar.Text = resources.GetString("BtnContinuar.Text")
        Me.BtnContinuar.TextAlign = CType(resources.GetObject("BtnContinuar.TextAlign"), System.Drawing.ContentAlignment)
        Me.BtnContinuar.Visible = CType(resources.GetObject("BtnContinuar.Visible"), Boolean)
        '
        'FrmElegirIdiomas
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.BtnContinuar)
        Me.Controls.Add(Me.EtComentarios)
        Me.Controls.Add(Me.EtTitulo)
        Me.Controls.Add(Me.CmbIdiomas)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FrmElegirIdiomas"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
