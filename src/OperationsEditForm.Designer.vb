<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class OperationsEditForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(OperationsEditForm))
        Me.tabOperations = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.tbCatalog3 = New System.Windows.Forms.TextBox
        Me.tbCatalog2 = New System.Windows.Forms.TextBox
        Me.tbBarcode3 = New System.Windows.Forms.TextBox
        Me.tbBarcode2 = New System.Windows.Forms.TextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblCatalog = New System.Windows.Forms.Label
        Me.lbBarcode = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.tbDescription = New System.Windows.Forms.TextBox
        Me.tbCatalog1 = New System.Windows.Forms.TextBox
        Me.tbBarcode1 = New System.Windows.Forms.TextBox
        Me.tbName = New System.Windows.Forms.TextBox
        Me.tbCode = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblNominalQtty = New System.Windows.Forms.Label
        Me.tbNominalQtty = New System.Windows.Forms.TextBox
        Me.lblMinQtty = New System.Windows.Forms.Label
        Me.tbMinQtty = New System.Windows.Forms.TextBox
        Me.cbMeasure2 = New System.Windows.Forms.ComboBox
        Me.lblMeasure1 = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblRatio = New System.Windows.Forms.Label
        Me.cbType = New System.Windows.Forms.ComboBox
        Me.cbMeasure1 = New System.Windows.Forms.ComboBox
        Me.lblMeasure2 = New System.Windows.Forms.Label
        Me.tbRatio = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnDeleteGroup = New System.Windows.Forms.Button
        Me.btnEditGroup = New System.Windows.Forms.Button
        Me.btnNewGroup = New System.Windows.Forms.Button
        Me.trvGroups = New System.Windows.Forms.TreeView
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chbIsVeryUsed = New System.Windows.Forms.CheckBox
        Me.OperationErrorProvider = New System.Windows.Forms.ErrorProvider
        Me.btnOK = New System.Windows.Forms.Button
        Me.TelbebexToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tabOperations.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabOperations
        '
        Me.tabOperations.AccessibleDescription = resources.GetString("tabOperations.AccessibleDescription")
        Me.tabOperations.AccessibleName = resources.GetString("tabOperations.AccessibleName")
        Me.tabOperations.Alignment = CType(resources.GetObject("tabOperations.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabOperations.Anchor = CType(resources.GetObject("tabOperations.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabOperations.Appearance = CType(resources.GetObject("tabOperations.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabOperations.BackgroundImage = CType(resources.GetObject("tabOperations.BackgroundImage"), System.Drawing.Image)
        Me.tabOperations.Controls.Add(Me.TabPage1)
        Me.tabOperations.Controls.Add(Me.TabPage2)
        Me.tabOperations.Controls.Add(Me.TabPage3)
        Me.tabOperations.Dock = CType(resources.GetObject("tabOperations.Dock"), System.Windows.Forms.DockStyle)
        Me.tabOperations.Enabled = CType(resources.GetObject("tabOperations.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tabOperations, resources.GetString("tabOperations.Error"))
        Me.tabOperations.Font = CType(resources.GetObject("tabOperations.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tabOperations, CType(resources.GetObject("tabOperations.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tabOperations, CType(resources.GetObject("tabOperations.IconPadding"), Integer))
        Me.tabOperations.ImeMode = CType(resources.GetObject("tabOperations.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabOperations.ItemSize = CType(resources.GetObject("tabOperations.ItemSize"), System.Drawing.Size)
        Me.tabOperations.Location = CType(resources.GetObject("tabOperations.Location"), System.Drawing.Point)
        Me.tabOperations.Name = "tabOperations"
        Me.tabOperations.Padding = CType(resources.GetObject("tabOperations.Padding"), System.Drawing.Point)
        Me.tabOperations.RightToLeft = CType(resources.GetObject("tabOperations.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabOperations.SelectedIndex = 0
        Me.tabOperations.ShowToolTips = CType(resources.GetObject("tabOperations.ShowToolTips"), Boolean)
        Me.tabOperations.Size = CType(resources.GetObject("tabOperations.Size"), System.Drawing.Size)
        Me.tabOperations.TabIndex = CType(resources.GetObject("tabOperations.TabIndex"), Integer)
        Me.tabOperations.Text = resources.GetString("tabOperations.Text")
        Me.TelbebexToolTip.SetToolTip(Me.tabOperations, resources.GetString("tabOperations.ToolTip"))
        Me.tabOperations.Visible = CType(resources.GetObject("tabOperations.Visible"), Boolean)
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = resources.GetString("TabPage1.AccessibleDescription")
        Me.TabPage1.AccessibleName = resources.GetString("TabPage1.AccessibleName")
        Me.TabPage1.Anchor = CType(resources.GetObject("TabPage1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage1.AutoScroll = CType(resources.GetObject("TabPage1.AutoScroll"), Boolean)
        Me.TabPage1.AutoScrollMargin = CType(resources.GetObject("TabPage1.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage1.AutoScrollMinSize = CType(resources.GetObject("TabPage1.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage1.BackgroundImage = CType(resources.GetObject("TabPage1.BackgroundImage"), System.Drawing.Image)
        Me.TabPage1.Controls.Add(Me.tbCatalog3)
        Me.TabPage1.Controls.Add(Me.tbCatalog2)
        Me.TabPage1.Controls.Add(Me.tbBarcode3)
        Me.TabPage1.Controls.Add(Me.tbBarcode2)
        Me.TabPage1.Controls.Add(Me.lblDescription)
        Me.TabPage1.Controls.Add(Me.lblCatalog)
        Me.TabPage1.Controls.Add(Me.lbBarcode)
        Me.TabPage1.Controls.Add(Me.lblName)
        Me.TabPage1.Controls.Add(Me.lblCode)
        Me.TabPage1.Controls.Add(Me.tbDescription)
        Me.TabPage1.Controls.Add(Me.tbCatalog1)
        Me.TabPage1.Controls.Add(Me.tbBarcode1)
        Me.TabPage1.Controls.Add(Me.tbName)
        Me.TabPage1.Controls.Add(Me.tbCode)
        Me.TabPage1.Dock = CType(resources.GetObject("TabPage1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage1.Enabled = CType(resources.GetObject("TabPage1.Enabled"), Boolean)
        Me.TabPage1.Font = CType(resources.GetObject("TabPage1.Font"), System.Drawing.Font)
        Me.TabPage1.ImageIndex = CType(resources.GetObject("TabPage1.ImageIndex"), Integer)
        Me.TabPage1.ImeMode = CType(resources.GetObject("TabPage1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage1.Location = CType(resources.GetObject("TabPage1.Location"), System.Drawing.Point)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.RightToLeft = CType(resources.GetObject("TabPage1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage1.Size = CType(resources.GetObject("TabPage1.Size"), System.Drawing.Size)
        Me.TabPage1.TabIndex = CType(resources.GetObject("TabPage1.TabIndex"), Integer)
        Me.TabPage1.Text = resources.GetString("TabPage1.Text")
        Me.TelbebexToolTip.SetToolTip(Me.TabPage1, resources.GetString("TabPage1.ToolTip"))
        Me.TabPage1.ToolTipText = resources.GetString("TabPage1.ToolTipText")
        Me.TabPage1.Visible = CType(resources.GetObject("TabPage1.Visible"), Boolean)
        '
        'tbCatalog3
        '
        Me.tbCatalog3.AccessibleDescription = resources.GetString("tbCatalog3.AccessibleDescription")
        Me.tbCatalog3.AccessibleName = resources.GetString("tbCatalog3.AccessibleName")
        Me.tbCatalog3.Anchor = CType(resources.GetObject("tbCatalog3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbCatalog3.AutoSize = CType(resources.GetObject("tbCatalog3.AutoSize"), Boolean)
        Me.tbCatalog3.BackgroundImage = CType(resources.GetObject("tbCatalog3.BackgroundImage"), System.Drawing.Image)
        Me.tbCatalog3.Dock = CType(resources.GetObject("tbCatalog3.Dock"), System.Windows.Forms.DockStyle)
        Me.tbCatalog3.Enabled = CType(resources.GetObject("tbCatalog3.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbCatalog3, resources.GetString("tbCatalog3.Error"))
        Me.tbCatalog3.Font = CType(resources.GetObject("tbCatalog3.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbCatalog3, CType(resources.GetObject("tbCatalog3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbCatalog3, CType(resources.GetObject("tbCatalog3.IconPadding"), Integer))
        Me.tbCatalog3.ImeMode = CType(resources.GetObject("tbCatalog3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbCatalog3.Location = CType(resources.GetObject("tbCatalog3.Location"), System.Drawing.Point)
        Me.tbCatalog3.MaxLength = CType(resources.GetObject("tbCatalog3.MaxLength"), Integer)
        Me.tbCatalog3.Multiline = CType(resources.GetObject("tbCatalog3.Multiline"), Boolean)
        Me.tbCatalog3.Name = "tbCatalog3"
        Me.tbCatalog3.PasswordChar = CType(resources.GetObject("tbCatalog3.PasswordChar"), Char)
        Me.tbCatalog3.RightToLeft = CType(resources.GetObject("tbCatalog3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbCatalog3.ScrollBars = CType(resources.GetObject("tbCatalog3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbCatalog3.Size = CType(resources.GetObject("tbCatalog3.Size"), System.Drawing.Size)
        Me.tbCatalog3.TabIndex = CType(resources.GetObject("tbCatalog3.TabIndex"), Integer)
        Me.tbCatalog3.Text = resources.GetString("tbCatalog3.Text")
        Me.tbCatalog3.TextAlign = CType(resources.GetObject("tbCatalog3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbCatalog3, resources.GetString("tbCatalog3.ToolTip"))
        Me.tbCatalog3.Visible = CType(resources.GetObject("tbCatalog3.Visible"), Boolean)
        Me.tbCatalog3.WordWrap = CType(resources.GetObject("tbCatalog3.WordWrap"), Boolean)
        '
        'tbCatalog2
        '
        Me.tbCatalog2.AccessibleDescription = resources.GetString("tbCatalog2.AccessibleDescription")
        Me.tbCatalog2.AccessibleName = resources.GetString("tbCatalog2.AccessibleName")
        Me.tbCatalog2.Anchor = CType(resources.GetObject("tbCatalog2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbCatalog2.AutoSize = CType(resources.GetObject("tbCatalog2.AutoSize"), Boolean)
        Me.tbCatalog2.BackgroundImage = CType(resources.GetObject("tbCatalog2.BackgroundImage"), System.Drawing.Image)
        Me.tbCatalog2.Dock = CType(resources.GetObject("tbCatalog2.Dock"), System.Windows.Forms.DockStyle)
        Me.tbCatalog2.Enabled = CType(resources.GetObject("tbCatalog2.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbCatalog2, resources.GetString("tbCatalog2.Error"))
        Me.tbCatalog2.Font = CType(resources.GetObject("tbCatalog2.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbCatalog2, CType(resources.GetObject("tbCatalog2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbCatalog2, CType(resources.GetObject("tbCatalog2.IconPadding"), Integer))
        Me.tbCatalog2.ImeMode = CType(resources.GetObject("tbCatalog2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbCatalog2.Location = CType(resources.GetObject("tbCatalog2.Location"), System.Drawing.Point)
        Me.tbCatalog2.MaxLength = CType(resources.GetObject("tbCatalog2.MaxLength"), Integer)
        Me.tbCatalog2.Multiline = CType(resources.GetObject("tbCatalog2.Multiline"), Boolean)
        Me.tbCatalog2.Name = "tbCatalog2"
        Me.tbCatalog2.PasswordChar = CType(resources.GetObject("tbCatalog2.PasswordChar"), Char)
        Me.tbCatalog2.RightToLeft = CType(resources.GetObject("tbCatalog2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbCatalog2.ScrollBars = CType(resources.GetObject("tbCatalog2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbCatalog2.Size = CType(resources.GetObject("tbCatalog2.Size"), System.Drawing.Size)
        Me.tbCatalog2.TabIndex = CType(resources.GetObject("tbCatalog2.TabIndex"), Integer)
        Me.tbCatalog2.Text = resources.GetString("tbCatalog2.Text")
        Me.tbCatalog2.TextAlign = CType(resources.GetObject("tbCatalog2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbCatalog2, resources.GetString("tbCatalog2.ToolTip"))
        Me.tbCatalog2.Visible = CType(resources.GetObject("tbCatalog2.Visible"), Boolean)
        Me.tbCatalog2.WordWrap = CType(resources.GetObject("tbCatalog2.WordWrap"), Boolean)
        '
        'tbBarcode3
        '
        Me.tbBarcode3.AccessibleDescription = resources.GetString("tbBarcode3.AccessibleDescription")
        Me.tbBarcode3.AccessibleName = resources.GetString("tbBarcode3.AccessibleName")
        Me.tbBarcode3.Anchor = CType(resources.GetObject("tbBarcode3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbBarcode3.AutoSize = CType(resources.GetObject("tbBarcode3.AutoSize"), Boolean)
        Me.tbBarcode3.BackgroundImage = CType(resources.GetObject("tbBarcode3.BackgroundImage"), System.Drawing.Image)
        Me.tbBarcode3.Dock = CType(resources.GetObject("tbBarcode3.Dock"), System.Windows.Forms.DockStyle)
        Me.tbBarcode3.Enabled = CType(resources.GetObject("tbBarcode3.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbBarcode3, resources.GetString("tbBarcode3.Error"))
        Me.tbBarcode3.Font = CType(resources.GetObject("tbBarcode3.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbBarcode3, CType(resources.GetObject("tbBarcode3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbBarcode3, CType(resources.GetObject("tbBarcode3.IconPadding"), Integer))
        Me.tbBarcode3.ImeMode = CType(resources.GetObject("tbBarcode3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbBarcode3.Location = CType(resources.GetObject("tbBarcode3.Location"), System.Drawing.Point)
        Me.tbBarcode3.MaxLength = CType(resources.GetObject("tbBarcode3.MaxLength"), Integer)
        Me.tbBarcode3.Multiline = CType(resources.GetObject("tbBarcode3.Multiline"), Boolean)
        Me.tbBarcode3.Name = "tbBarcode3"
        Me.tbBarcode3.PasswordChar = CType(resources.GetObject("tbBarcode3.PasswordChar"), Char)
        Me.tbBarcode3.RightToLeft = CType(resources.GetObject("tbBarcode3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbBarcode3.ScrollBars = CType(resources.GetObject("tbBarcode3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbBarcode3.Size = CType(resources.GetObject("tbBarcode3.Size"), System.Drawing.Size)
        Me.tbBarcode3.TabIndex = CType(resources.GetObject("tbBarcode3.TabIndex"), Integer)
        Me.tbBarcode3.Text = resources.GetString("tbBarcode3.Text")
        Me.tbBarcode3.TextAlign = CType(resources.GetObject("tbBarcode3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbBarcode3, resources.GetString("tbBarcode3.ToolTip"))
        Me.tbBarcode3.Visible = CType(resources.GetObject("tbBarcode3.Visible"), Boolean)
        Me.tbBarcode3.WordWrap = CType(resources.GetObject("tbBarcode3.WordWrap"), Boolean)
        '
        'tbBarcode2
        '
        Me.tbBarcode2.AccessibleDescription = resources.GetString("tbBarcode2.AccessibleDescription")
        Me.tbBarcode2.AccessibleName = resources.GetString("tbBarcode2.AccessibleName")
        Me.tbBarcode2.Anchor = CType(resources.GetObject("tbBarcode2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbBarcode2.AutoSize = CType(resources.GetObject("tbBarcode2.AutoSize"), Boolean)
        Me.tbBarcode2.BackgroundImage = CType(resources.GetObject("tbBarcode2.BackgroundImage"), System.Drawing.Image)
        Me.tbBarcode2.Dock = CType(resources.GetObject("tbBarcode2.Dock"), System.Windows.Forms.DockStyle)
        Me.tbBarcode2.Enabled = CType(resources.GetObject("tbBarcode2.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbBarcode2, resources.GetString("tbBarcode2.Error"))
        Me.tbBarcode2.Font = CType(resources.GetObject("tbBarcode2.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbBarcode2, CType(resources.GetObject("tbBarcode2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbBarcode2, CType(resources.GetObject("tbBarcode2.IconPadding"), Integer))
        Me.tbBarcode2.ImeMode = CType(resources.GetObject("tbBarcode2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbBarcode2.Location = CType(resources.GetObject("tbBarcode2.Location"), System.Drawing.Point)
        Me.tbBarcode2.MaxLength = CType(resources.GetObject("tbBarcode2.MaxLength"), Integer)
        Me.tbBarcode2.Multiline = CType(resources.GetObject("tbBarcode2.Multiline"), Boolean)
        Me.tbBarcode2.Name = "tbBarcode2"
        Me.tbBarcode2.PasswordChar = CType(resources.GetObject("tbBarcode2.PasswordChar"), Char)
        Me.tbBarcode2.RightToLeft = CType(resources.GetObject("tbBarcode2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbBarcode2.ScrollBars = CType(resources.GetObject("tbBarcode2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbBarcode2.Size = CType(resources.GetObject("tbBarcode2.Size"), System.Drawing.Size)
        Me.tbBarcode2.TabIndex = CType(resources.GetObject("tbBarcode2.TabIndex"), Integer)
        Me.tbBarcode2.Text = resources.GetString("tbBarcode2.Text")
        Me.tbBarcode2.TextAlign = CType(resources.GetObject("tbBarcode2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbBarcode2, resources.GetString("tbBarcode2.ToolTip"))
        Me.tbBarcode2.Visible = CType(resources.GetObject("tbBarcode2.Visible"), Boolean)
        Me.tbBarcode2.WordWrap = CType(resources.GetObject("tbBarcode2.WordWrap"), Boolean)
        '
        'lblDescription
        '
        Me.lblDescription.AccessibleDescription = resources.GetString("lblDescription.AccessibleDescription")
        Me.lblDescription.AccessibleName = resources.GetString("lblDescription.AccessibleName")
        Me.lblDescription.Anchor = CType(resources.GetObject("lblDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDescription.AutoSize = CType(resources.GetObject("lblDescription.AutoSize"), Boolean)
        Me.lblDescription.Dock = CType(resources.GetObject("lblDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDescription.Enabled = CType(resources.GetObject("lblDescription.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblDescription, resources.GetString("lblDescription.Error"))
        Me.lblDescription.Font = CType(resources.GetObject("lblDescription.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblDescription, CType(resources.GetObject("lblDescription.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblDescription, CType(resources.GetObject("lblDescription.IconPadding"), Integer))
        Me.lblDescription.Image = CType(resources.GetObject("lblDescription.Image"), System.Drawing.Image)
        Me.lblDescription.ImageAlign = CType(resources.GetObject("lblDescription.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDescription.ImageIndex = CType(resources.GetObject("lblDescription.ImageIndex"), Integer)
        Me.lblDescription.ImeMode = CType(resources.GetObject("lblDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDescription.Location = CType(resources.GetObject("lblDescription.Location"), System.Drawing.Point)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = CType(resources.GetObject("lblDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDescription.Size = CType(resources.GetObject("lblDescription.Size"), System.Drawing.Size)
        Me.lblDescription.TabIndex = CType(resources.GetObject("lblDescription.TabIndex"), Integer)
        Me.lblDescription.Text = resources.GetString("lblDescription.Text")
        Me.lblDescription.TextAlign = CType(resources.GetObject("lblDescription.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblDescription, resources.GetString("lblDescription.ToolTip"))
        Me.lblDescription.Visible = CType(resources.GetObject("lblDescription.Visible"), Boolean)
        '
        'lblCatalog
        '
        Me.lblCatalog.AccessibleDescription = resources.GetString("lblCatalog.AccessibleDescription")
        Me.lblCatalog.AccessibleName = resources.GetString("lblCatalog.AccessibleName")
        Me.lblCatalog.Anchor = CType(resources.GetObject("lblCatalog.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCatalog.AutoSize = CType(resources.GetObject("lblCatalog.AutoSize"), Boolean)
        Me.lblCatalog.Dock = CType(resources.GetObject("lblCatalog.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCatalog.Enabled = CType(resources.GetObject("lblCatalog.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblCatalog, resources.GetString("lblCatalog.Error"))
        Me.lblCatalog.Font = CType(resources.GetObject("lblCatalog.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblCatalog, CType(resources.GetObject("lblCatalog.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblCatalog, CType(resources.GetObject("lblCatalog.IconPadding"), Integer))
        Me.lblCatalog.Image = CType(resources.GetObject("lblCatalog.Image"), System.Drawing.Image)
        Me.lblCatalog.ImageAlign = CType(resources.GetObject("lblCatalog.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCatalog.ImageIndex = CType(resources.GetObject("lblCatalog.ImageIndex"), Integer)
        Me.lblCatalog.ImeMode = CType(resources.GetObject("lblCatalog.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCatalog.Location = CType(resources.GetObject("lblCatalog.Location"), System.Drawing.Point)
        Me.lblCatalog.Name = "lblCatalog"
        Me.lblCatalog.RightToLeft = CType(resources.GetObject("lblCatalog.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCatalog.Size = CType(resources.GetObject("lblCatalog.Size"), System.Drawing.Size)
        Me.lblCatalog.TabIndex = CType(resources.GetObject("lblCatalog.TabIndex"), Integer)
        Me.lblCatalog.Text = resources.GetString("lblCatalog.Text")
        Me.lblCatalog.TextAlign = CType(resources.GetObject("lblCatalog.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblCatalog, resources.GetString("lblCatalog.ToolTip"))
        Me.lblCatalog.Visible = CType(resources.GetObject("lblCatalog.Visible"), Boolean)
        '
        'lbBarcode
        '
        Me.lbBarcode.AccessibleDescription = resources.GetString("lbBarcode.AccessibleDescription")
        Me.lbBarcode.AccessibleName = resources.GetString("lbBarcode.AccessibleName")
        Me.lbBarcode.Anchor = CType(resources.GetObject("lbBarcode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbBarcode.AutoSize = CType(resources.GetObject("lbBarcode.AutoSize"), Boolean)
        Me.lbBarcode.Dock = CType(resources.GetObject("lbBarcode.Dock"), System.Windows.Forms.DockStyle)
        Me.lbBarcode.Enabled = CType(resources.GetObject("lbBarcode.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lbBarcode, resources.GetString("lbBarcode.Error"))
        Me.lbBarcode.Font = CType(resources.GetObject("lbBarcode.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lbBarcode, CType(resources.GetObject("lbBarcode.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lbBarcode, CType(resources.GetObject("lbBarcode.IconPadding"), Integer))
        Me.lbBarcode.Image = CType(resources.GetObject("lbBarcode.Image"), System.Drawing.Image)
        Me.lbBarcode.ImageAlign = CType(resources.GetObject("lbBarcode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbBarcode.ImageIndex = CType(resources.GetObject("lbBarcode.ImageIndex"), Integer)
        Me.lbBarcode.ImeMode = CType(resources.GetObject("lbBarcode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbBarcode.Location = CType(resources.GetObject("lbBarcode.Location"), System.Drawing.Point)
        Me.lbBarcode.Name = "lbBarcode"
        Me.lbBarcode.RightToLeft = CType(resources.GetObject("lbBarcode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbBarcode.Size = CType(resources.GetObject("lbBarcode.Size"), System.Drawing.Size)
        Me.lbBarcode.TabIndex = CType(resources.GetObject("lbBarcode.TabIndex"), Integer)
        Me.lbBarcode.Text = resources.GetString("lbBarcode.Text")
        Me.lbBarcode.TextAlign = CType(resources.GetObject("lbBarcode.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lbBarcode, resources.GetString("lbBarcode.ToolTip"))
        Me.lbBarcode.Visible = CType(resources.GetObject("lbBarcode.Visible"), Boolean)
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = resources.GetString("lblName.AccessibleDescription")
        Me.lblName.AccessibleName = resources.GetString("lblName.AccessibleName")
        Me.lblName.Anchor = CType(resources.GetObject("lblName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = CType(resources.GetObject("lblName.AutoSize"), Boolean)
        Me.lblName.Dock = CType(resources.GetObject("lblName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblName.Enabled = CType(resources.GetObject("lblName.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblName, resources.GetString("lblName.Error"))
        Me.lblName.Font = CType(resources.GetObject("lblName.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblName, CType(resources.GetObject("lblName.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblName, CType(resources.GetObject("lblName.IconPadding"), Integer))
        Me.lblName.Image = CType(resources.GetObject("lblName.Image"), System.Drawing.Image)
        Me.lblName.ImageAlign = CType(resources.GetObject("lblName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblName.ImageIndex = CType(resources.GetObject("lblName.ImageIndex"), Integer)
        Me.lblName.ImeMode = CType(resources.GetObject("lblName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.Point)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = CType(resources.GetObject("lblName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblName.Size = CType(resources.GetObject("lblName.Size"), System.Drawing.Size)
        Me.lblName.TabIndex = CType(resources.GetObject("lblName.TabIndex"), Integer)
        Me.lblName.Text = resources.GetString("lblName.Text")
        Me.lblName.TextAlign = CType(resources.GetObject("lblName.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblName, resources.GetString("lblName.ToolTip"))
        Me.lblName.Visible = CType(resources.GetObject("lblName.Visible"), Boolean)
        '
        'lblCode
        '
        Me.lblCode.AccessibleDescription = resources.GetString("lblCode.AccessibleDescription")
        Me.lblCode.AccessibleName = resources.GetString("lblCode.AccessibleName")
        Me.lblCode.Anchor = CType(resources.GetObject("lblCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCode.AutoSize = CType(resources.GetObject("lblCode.AutoSize"), Boolean)
        Me.lblCode.Dock = CType(resources.GetObject("lblCode.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCode.Enabled = CType(resources.GetObject("lblCode.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblCode, resources.GetString("lblCode.Error"))
        Me.lblCode.Font = CType(resources.GetObject("lblCode.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblCode, CType(resources.GetObject("lblCode.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblCode, CType(resources.GetObject("lblCode.IconPadding"), Integer))
        Me.lblCode.Image = CType(resources.GetObject("lblCode.Image"), System.Drawing.Image)
        Me.lblCode.ImageAlign = CType(resources.GetObject("lblCode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCode.ImageIndex = CType(resources.GetObject("lblCode.ImageIndex"), Integer)
        Me.lblCode.ImeMode = CType(resources.GetObject("lblCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCode.Location = CType(resources.GetObject("lblCode.Location"), System.Drawing.Point)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.RightToLeft = CType(resources.GetObject("lblCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCode.Size = CType(resources.GetObject("lblCode.Size"), System.Drawing.Size)
        Me.lblCode.TabIndex = CType(resources.GetObject("lblCode.TabIndex"), Integer)
        Me.lblCode.Text = resources.GetString("lblCode.Text")
        Me.lblCode.TextAlign = CType(resources.GetObject("lblCode.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblCode, resources.GetString("lblCode.ToolTip"))
        Me.lblCode.Visible = CType(resources.GetObject("lblCode.Visible"), Boolean)
        '
        'tbDescription
        '
        Me.tbDescription.AccessibleDescription = resources.GetString("tbDescription.AccessibleDescription")
        Me.tbDescription.AccessibleName = resources.GetString("tbDescription.AccessibleName")
        Me.tbDescription.Anchor = CType(resources.GetObject("tbDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbDescription.AutoSize = CType(resources.GetObject("tbDescription.AutoSize"), Boolean)
        Me.tbDescription.BackgroundImage = CType(resources.GetObject("tbDescription.BackgroundImage"), System.Drawing.Image)
        Me.tbDescription.Dock = CType(resources.GetObject("tbDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.tbDescription.Enabled = CType(resources.GetObject("tbDescription.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbDescription, resources.GetString("tbDescription.Error"))
        Me.tbDescription.Font = CType(resources.GetObject("tbDescription.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbDescription, CType(resources.GetObject("tbDescription.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbDescription, CType(resources.GetObject("tbDescription.IconPadding"), Integer))
        Me.tbDescription.ImeMode = CType(resources.GetObject("tbDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbDescription.Location = CType(resources.GetObject("tbDescription.Location"), System.Drawing.Point)
        Me.tbDescription.MaxLength = CType(resources.GetObject("tbDescription.MaxLength"), Integer)
        Me.tbDescription.Multiline = CType(resources.GetObject("tbDescription.Multiline"), Boolean)
        Me.tbDescription.Name = "tbDescription"
        Me.tbDescription.PasswordChar = CType(resources.GetObject("tbDescription.PasswordChar"), Char)
        Me.tbDescription.RightToLeft = CType(resources.GetObject("tbDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbDescription.ScrollBars = CType(resources.GetObject("tbDescription.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbDescription.Size = CType(resources.GetObject("tbDescription.Size"), System.Drawing.Size)
        Me.tbDescription.TabIndex = CType(resources.GetObject("tbDescription.TabIndex"), Integer)
        Me.tbDescription.Text = resources.GetString("tbDescription.Text")
        Me.tbDescription.TextAlign = CType(resources.GetObject("tbDescription.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbDescription, resources.GetString("tbDescription.ToolTip"))
        Me.tbDescription.Visible = CType(resources.GetObject("tbDescription.Visible"), Boolean)
        Me.tbDescription.WordWrap = CType(resources.GetObject("tbDescription.WordWrap"), Boolean)
        '
        'tbCatalog1
        '
        Me.tbCatalog1.AccessibleDescription = resources.GetString("tbCatalog1.AccessibleDescription")
        Me.tbCatalog1.AccessibleName = resources.GetString("tbCatalog1.AccessibleName")
        Me.tbCatalog1.Anchor = CType(resources.GetObject("tbCatalog1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbCatalog1.AutoSize = CType(resources.GetObject("tbCatalog1.AutoSize"), Boolean)
        Me.tbCatalog1.BackgroundImage = CType(resources.GetObject("tbCatalog1.BackgroundImage"), System.Drawing.Image)
        Me.tbCatalog1.Dock = CType(resources.GetObject("tbCatalog1.Dock"), System.Windows.Forms.DockStyle)
        Me.tbCatalog1.Enabled = CType(resources.GetObject("tbCatalog1.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbCatalog1, resources.GetString("tbCatalog1.Error"))
        Me.tbCatalog1.Font = CType(resources.GetObject("tbCatalog1.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbCatalog1, CType(resources.GetObject("tbCatalog1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbCatalog1, CType(resources.GetObject("tbCatalog1.IconPadding"), Integer))
        Me.tbCatalog1.ImeMode = CType(resources.GetObject("tbCatalog1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbCatalog1.Location = CType(resources.GetObject("tbCatalog1.Location"), System.Drawing.Point)
        Me.tbCatalog1.MaxLength = CType(resources.GetObject("tbCatalog1.MaxLength"), Integer)
        Me.tbCatalog1.Multiline = CType(resources.GetObject("tbCatalog1.Multiline"), Boolean)
        Me.tbCatalog1.Name = "tbCatalog1"
        Me.tbCatalog1.PasswordChar = CType(resources.GetObject("tbCatalog1.PasswordChar"), Char)
        Me.tbCatalog1.RightToLeft = CType(resources.GetObject("tbCatalog1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbCatalog1.ScrollBars = CType(resources.GetObject("tbCatalog1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbCatalog1.Size = CType(resources.GetObject("tbCatalog1.Size"), System.Drawing.Size)
        Me.tbCatalog1.TabIndex = CType(resources.GetObject("tbCatalog1.TabIndex"), Integer)
        Me.tbCatalog1.Text = resources.GetString("tbCatalog1.Text")
        Me.tbCatalog1.TextAlign = CType(resources.GetObject("tbCatalog1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbCatalog1, resources.GetString("tbCatalog1.ToolTip"))
        Me.tbCatalog1.Visible = CType(resources.GetObject("tbCatalog1.Visible"), Boolean)
        Me.tbCatalog1.WordWrap = CType(resources.GetObject("tbCatalog1.WordWrap"), Boolean)
        '
        'tbBarcode1
        '
        Me.tbBarcode1.AccessibleDescription = resources.GetString("tbBarcode1.AccessibleDescription")
        Me.tbBarcode1.AccessibleName = resources.GetString("tbBarcode1.AccessibleName")
        Me.tbBarcode1.Anchor = CType(resources.GetObject("tbBarcode1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbBarcode1.AutoSize = CType(resources.GetObject("tbBarcode1.AutoSize"), Boolean)
        Me.tbBarcode1.BackgroundImage = CType(resources.GetObject("tbBarcode1.BackgroundImage"), System.Drawing.Image)
        Me.tbBarcode1.Dock = CType(resources.GetObject("tbBarcode1.Dock"), System.Windows.Forms.DockStyle)
        Me.tbBarcode1.Enabled = CType(resources.GetObject("tbBarcode1.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbBarcode1, resources.GetString("tbBarcode1.Error"))
        Me.tbBarcode1.Font = CType(resources.GetObject("tbBarcode1.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbBarcode1, CType(resources.GetObject("tbBarcode1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbBarcode1, CType(resources.GetObject("tbBarcode1.IconPadding"), Integer))
        Me.tbBarcode1.ImeMode = CType(resources.GetObject("tbBarcode1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbBarcode1.Location = CType(resources.GetObject("tbBarcode1.Location"), System.Drawing.Point)
        Me.tbBarcode1.MaxLength = CType(resources.GetObject("tbBarcode1.MaxLength"), Integer)
        Me.tbBarcode1.Multiline = CType(resources.GetObject("tbBarcode1.Multiline"), Boolean)
        Me.tbBarcode1.Name = "tbBarcode1"
        Me.tbBarcode1.PasswordChar = CType(resources.GetObject("tbBarcode1.PasswordChar"), Char)
        Me.tbBarcode1.RightToLeft = CType(resources.GetObject("tbBarcode1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbBarcode1.ScrollBars = CType(resources.GetObject("tbBarcode1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbBarcode1.Size = CType(resources.GetObject("tbBarcode1.Size"), System.Drawing.Size)
        Me.tbBarcode1.TabIndex = CType(resources.GetObject("tbBarcode1.TabIndex"), Integer)
        Me.tbBarcode1.Text = resources.GetString("tbBarcode1.Text")
        Me.tbBarcode1.TextAlign = CType(resources.GetObject("tbBarcode1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbBarcode1, resources.GetString("tbBarcode1.ToolTip"))
        Me.tbBarcode1.Visible = CType(resources.GetObject("tbBarcode1.Visible"), Boolean)
        Me.tbBarcode1.WordWrap = CType(resources.GetObject("tbBarcode1.WordWrap"), Boolean)
        '
        'tbName
        '
        Me.tbName.AccessibleDescription = resources.GetString("tbName.AccessibleDescription")
        Me.tbName.AccessibleName = resources.GetString("tbName.AccessibleName")
        Me.tbName.Anchor = CType(resources.GetObject("tbName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbName.AutoSize = CType(resources.GetObject("tbName.AutoSize"), Boolean)
        Me.tbName.BackgroundImage = CType(resources.GetObject("tbName.BackgroundImage"), System.Drawing.Image)
        Me.tbName.Dock = CType(resources.GetObject("tbName.Dock"), System.Windows.Forms.DockStyle)
        Me.tbName.Enabled = CType(resources.GetObject("tbName.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbName, resources.GetString("tbName.Error"))
        Me.tbName.Font = CType(resources.GetObject("tbName.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbName, CType(resources.GetObject("tbName.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbName, CType(resources.GetObject("tbName.IconPadding"), Integer))
        Me.tbName.ImeMode = CType(resources.GetObject("tbName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbName.Location = CType(resources.GetObject("tbName.Location"), System.Drawing.Point)
        Me.tbName.MaxLength = CType(resources.GetObject("tbName.MaxLength"), Integer)
        Me.tbName.Multiline = CType(resources.GetObject("tbName.Multiline"), Boolean)
        Me.tbName.Name = "tbName"
        Me.tbName.PasswordChar = CType(resources.GetObject("tbName.PasswordChar"), Char)
        Me.tbName.RightToLeft = CType(resources.GetObject("tbName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbName.ScrollBars = CType(resources.GetObject("tbName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbName.Size = CType(resources.GetObject("tbName.Size"), System.Drawing.Size)
        Me.tbName.TabIndex = CType(resources.GetObject("tbName.TabIndex"), Integer)
        Me.tbName.Text = resources.GetString("tbName.Text")
        Me.tbName.TextAlign = CType(resources.GetObject("tbName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbName, resources.GetString("tbName.ToolTip"))
        Me.tbName.Visible = CType(resources.GetObject("tbName.Visible"), Boolean)
        Me.tbName.WordWrap = CType(resources.GetObject("tbName.WordWrap"), Boolean)
        '
        'tbCode
        '
        Me.tbCode.AccessibleDescription = resources.GetString("tbCode.AccessibleDescription")
        Me.tbCode.AccessibleName = resources.GetString("tbCode.AccessibleName")
        Me.tbCode.Anchor = CType(resources.GetObject("tbCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbCode.AutoSize = CType(resources.GetObject("tbCode.AutoSize"), Boolean)
        Me.tbCode.BackgroundImage = CType(resources.GetObject("tbCode.BackgroundImage"), System.Drawing.Image)
        Me.tbCode.Dock = CType(resources.GetObject("tbCode.Dock"), System.Windows.Forms.DockStyle)
        Me.tbCode.Enabled = CType(resources.GetObject("tbCode.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbCode, resources.GetString("tbCode.Error"))
        Me.tbCode.Font = CType(resources.GetObject("tbCode.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbCode, CType(resources.GetObject("tbCode.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbCode, CType(resources.GetObject("tbCode.IconPadding"), Integer))
        Me.tbCode.ImeMode = CType(resources.GetObject("tbCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbCode.Location = CType(resources.GetObject("tbCode.Location"), System.Drawing.Point)
        Me.tbCode.MaxLength = CType(resources.GetObject("tbCode.MaxLength"), Integer)
        Me.tbCode.Multiline = CType(resources.GetObject("tbCode.Multiline"), Boolean)
        Me.tbCode.Name = "tbCode"
        Me.tbCode.PasswordChar = CType(resources.GetObject("tbCode.PasswordChar"), Char)
        Me.tbCode.RightToLeft = CType(resources.GetObject("tbCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbCode.ScrollBars = CType(resources.GetObject("tbCode.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbCode.Size = CType(resources.GetObject("tbCode.Size"), System.Drawing.Size)
        Me.tbCode.TabIndex = CType(resources.GetObject("tbCode.TabIndex"), Integer)
        Me.tbCode.Text = resources.GetString("tbCode.Text")
        Me.tbCode.TextAlign = CType(resources.GetObject("tbCode.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbCode, resources.GetString("tbCode.ToolTip"))
        Me.tbCode.Visible = CType(resources.GetObject("tbCode.Visible"), Boolean)
        Me.tbCode.WordWrap = CType(resources.GetObject("tbCode.WordWrap"), Boolean)
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription")
        Me.TabPage2.AccessibleName = resources.GetString("TabPage2.AccessibleName")
        Me.TabPage2.Anchor = CType(resources.GetObject("TabPage2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage2.AutoScroll = CType(resources.GetObject("TabPage2.AutoScroll"), Boolean)
        Me.TabPage2.AutoScrollMargin = CType(resources.GetObject("TabPage2.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage2.AutoScrollMinSize = CType(resources.GetObject("TabPage2.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.Controls.Add(Me.lblNominalQtty)
        Me.TabPage2.Controls.Add(Me.tbNominalQtty)
        Me.TabPage2.Controls.Add(Me.lblMinQtty)
        Me.TabPage2.Controls.Add(Me.tbMinQtty)
        Me.TabPage2.Controls.Add(Me.cbMeasure2)
        Me.TabPage2.Controls.Add(Me.lblMeasure1)
        Me.TabPage2.Controls.Add(Me.lblType)
        Me.TabPage2.Controls.Add(Me.lblRatio)
        Me.TabPage2.Controls.Add(Me.cbType)
        Me.TabPage2.Controls.Add(Me.cbMeasure1)
        Me.TabPage2.Controls.Add(Me.lblMeasure2)
        Me.TabPage2.Controls.Add(Me.tbRatio)
        Me.TabPage2.Dock = CType(resources.GetObject("TabPage2.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage2.Enabled = CType(resources.GetObject("TabPage2.Enabled"), Boolean)
        Me.TabPage2.Font = CType(resources.GetObject("TabPage2.Font"), System.Drawing.Font)
        Me.TabPage2.ImageIndex = CType(resources.GetObject("TabPage2.ImageIndex"), Integer)
        Me.TabPage2.ImeMode = CType(resources.GetObject("TabPage2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage2.Location = CType(resources.GetObject("TabPage2.Location"), System.Drawing.Point)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.RightToLeft = CType(resources.GetObject("TabPage2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage2.Size = CType(resources.GetObject("TabPage2.Size"), System.Drawing.Size)
        Me.TabPage2.TabIndex = CType(resources.GetObject("TabPage2.TabIndex"), Integer)
        Me.TabPage2.Text = resources.GetString("TabPage2.Text")
        Me.TelbebexToolTip.SetToolTip(Me.TabPage2, resources.GetString("TabPage2.ToolTip"))
        Me.TabPage2.ToolTipText = resources.GetString("TabPage2.ToolTipText")
        Me.TabPage2.Visible = CType(resources.GetObject("TabPage2.Visible"), Boolean)
        '
        'lblNominalQtty
        '
        Me.lblNominalQtty.AccessibleDescription = resources.GetString("lblNominalQtty.AccessibleDescription")
        Me.lblNominalQtty.AccessibleName = resources.GetString("lblNominalQtty.AccessibleName")
        Me.lblNominalQtty.Anchor = CType(resources.GetObject("lblNominalQtty.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNominalQtty.AutoSize = CType(resources.GetObject("lblNominalQtty.AutoSize"), Boolean)
        Me.lblNominalQtty.Dock = CType(resources.GetObject("lblNominalQtty.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNominalQtty.Enabled = CType(resources.GetObject("lblNominalQtty.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblNominalQtty, resources.GetString("lblNominalQtty.Error"))
        Me.lblNominalQtty.Font = CType(resources.GetObject("lblNominalQtty.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblNominalQtty, CType(resources.GetObject("lblNominalQtty.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblNominalQtty, CType(resources.GetObject("lblNominalQtty.IconPadding"), Integer))
        Me.lblNominalQtty.Image = CType(resources.GetObject("lblNominalQtty.Image"), System.Drawing.Image)
        Me.lblNominalQtty.ImageAlign = CType(resources.GetObject("lblNominalQtty.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNominalQtty.ImageIndex = CType(resources.GetObject("lblNominalQtty.ImageIndex"), Integer)
        Me.lblNominalQtty.ImeMode = CType(resources.GetObject("lblNominalQtty.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNominalQtty.Location = CType(resources.GetObject("lblNominalQtty.Location"), System.Drawing.Point)
        Me.lblNominalQtty.Name = "lblNominalQtty"
        Me.lblNominalQtty.RightToLeft = CType(resources.GetObject("lblNominalQtty.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNominalQtty.Size = CType(resources.GetObject("lblNominalQtty.Size"), System.Drawing.Size)
        Me.lblNominalQtty.TabIndex = CType(resources.GetObject("lblNominalQtty.TabIndex"), Integer)
        Me.lblNominalQtty.Text = resources.GetString("lblNominalQtty.Text")
        Me.lblNominalQtty.TextAlign = CType(resources.GetObject("lblNominalQtty.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblNominalQtty, resources.GetString("lblNominalQtty.ToolTip"))
        Me.lblNominalQtty.Visible = CType(resources.GetObject("lblNominalQtty.Visible"), Boolean)
        '
        'tbNominalQtty
        '
        Me.tbNominalQtty.AccessibleDescription = resources.GetString("tbNominalQtty.AccessibleDescription")
        Me.tbNominalQtty.AccessibleName = resources.GetString("tbNominalQtty.AccessibleName")
        Me.tbNominalQtty.Anchor = CType(resources.GetObject("tbNominalQtty.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbNominalQtty.AutoSize = CType(resources.GetObject("tbNominalQtty.AutoSize"), Boolean)
        Me.tbNominalQtty.BackgroundImage = CType(resources.GetObject("tbNominalQtty.BackgroundImage"), System.Drawing.Image)
        Me.tbNominalQtty.Dock = CType(resources.GetObject("tbNominalQtty.Dock"), System.Windows.Forms.DockStyle)
        Me.tbNominalQtty.Enabled = CType(resources.GetObject("tbNominalQtty.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbNominalQtty, resources.GetString("tbNominalQtty.Error"))
        Me.tbNominalQtty.Font = CType(resources.GetObject("tbNominalQtty.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbNominalQtty, CType(resources.GetObject("tbNominalQtty.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbNominalQtty, CType(resources.GetObject("tbNominalQtty.IconPadding"), Integer))
        Me.tbNominalQtty.ImeMode = CType(resources.GetObject("tbNominalQtty.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbNominalQtty.Location = CType(resources.GetObject("tbNominalQtty.Location"), System.Drawing.Point)
        Me.tbNominalQtty.MaxLength = CType(resources.GetObject("tbNominalQtty.MaxLength"), Integer)
        Me.tbNominalQtty.Multiline = CType(resources.GetObject("tbNominalQtty.Multiline"), Boolean)
        Me.tbNominalQtty.Name = "tbNominalQtty"
        Me.tbNominalQtty.PasswordChar = CType(resources.GetObject("tbNominalQtty.PasswordChar"), Char)
        Me.tbNominalQtty.RightToLeft = CType(resources.GetObject("tbNominalQtty.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbNominalQtty.ScrollBars = CType(resources.GetObject("tbNominalQtty.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbNominalQtty.Size = CType(resources.GetObject("tbNominalQtty.Size"), System.Drawing.Size)
        Me.tbNominalQtty.TabIndex = CType(resources.GetObject("tbNominalQtty.TabIndex"), Integer)
        Me.tbNominalQtty.Text = resources.GetString("tbNominalQtty.Text")
        Me.tbNominalQtty.TextAlign = CType(resources.GetObject("tbNominalQtty.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbNominalQtty, resources.GetString("tbNominalQtty.ToolTip"))
        Me.tbNominalQtty.Visible = CType(resources.GetObject("tbNominalQtty.Visible"), Boolean)
        Me.tbNominalQtty.WordWrap = CType(resources.GetObject("tbNominalQtty.WordWrap"), Boolean)
        '
        'lblMinQtty
        '
        Me.lblMinQtty.AccessibleDescription = resources.GetString("lblMinQtty.AccessibleDescription")
        Me.lblMinQtty.AccessibleName = resources.GetString("lblMinQtty.AccessibleName")
        Me.lblMinQtty.Anchor = CType(resources.GetObject("lblMinQtty.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMinQtty.AutoSize = CType(resources.GetObject("lblMinQtty.AutoSize"), Boolean)
        Me.lblMinQtty.Dock = CType(resources.GetObject("lblMinQtty.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMinQtty.Enabled = CType(resources.GetObject("lblMinQtty.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblMinQtty, resources.GetString("lblMinQtty.Error"))
        Me.lblMinQtty.Font = CType(resources.GetObject("lblMinQtty.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblMinQtty, CType(resources.GetObject("lblMinQtty.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblMinQtty, CType(resources.GetObject("lblMinQtty.IconPadding"), Integer))
        Me.lblMinQtty.Image = CType(resources.GetObject("lblMinQtty.Image"), System.Drawing.Image)
        Me.lblMinQtty.ImageAlign = CType(resources.GetObject("lblMinQtty.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMinQtty.ImageIndex = CType(resources.GetObject("lblMinQtty.ImageIndex"), Integer)
        Me.lblMinQtty.ImeMode = CType(resources.GetObject("lblMinQtty.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMinQtty.Location = CType(resources.GetObject("lblMinQtty.Location"), System.Drawing.Point)
        Me.lblMinQtty.Name = "lblMinQtty"
        Me.lblMinQtty.RightToLeft = CType(resources.GetObject("lblMinQtty.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMinQtty.Size = CType(resources.GetObject("lblMinQtty.Size"), System.Drawing.Size)
        Me.lblMinQtty.TabIndex = CType(resources.GetObject("lblMinQtty.TabIndex"), Integer)
        Me.lblMinQtty.Text = resources.GetString("lblMinQtty.Text")
        Me.lblMinQtty.TextAlign = CType(resources.GetObject("lblMinQtty.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblMinQtty, resources.GetString("lblMinQtty.ToolTip"))
        Me.lblMinQtty.Visible = CType(resources.GetObject("lblMinQtty.Visible"), Boolean)
        '
        'tbMinQtty
        '
        Me.tbMinQtty.AccessibleDescription = resources.GetString("tbMinQtty.AccessibleDescription")
        Me.tbMinQtty.AccessibleName = resources.GetString("tbMinQtty.AccessibleName")
        Me.tbMinQtty.Anchor = CType(resources.GetObject("tbMinQtty.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbMinQtty.AutoSize = CType(resources.GetObject("tbMinQtty.AutoSize"), Boolean)
        Me.tbMinQtty.BackgroundImage = CType(resources.GetObject("tbMinQtty.BackgroundImage"), System.Drawing.Image)
        Me.tbMinQtty.Dock = CType(resources.GetObject("tbMinQtty.Dock"), System.Windows.Forms.DockStyle)
        Me.tbMinQtty.Enabled = CType(resources.GetObject("tbMinQtty.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbMinQtty, resources.GetString("tbMinQtty.Error"))
        Me.tbMinQtty.Font = CType(resources.GetObject("tbMinQtty.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbMinQtty, CType(resources.GetObject("tbMinQtty.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbMinQtty, CType(resources.GetObject("tbMinQtty.IconPadding"), Integer))
        Me.tbMinQtty.ImeMode = CType(resources.GetObject("tbMinQtty.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbMinQtty.Location = CType(resources.GetObject("tbMinQtty.Location"), System.Drawing.Point)
        Me.tbMinQtty.MaxLength = CType(resources.GetObject("tbMinQtty.MaxLength"), Integer)
        Me.tbMinQtty.Multiline = CType(resources.GetObject("tbMinQtty.Multiline"), Boolean)
        Me.tbMinQtty.Name = "tbMinQtty"
        Me.tbMinQtty.PasswordChar = CType(resources.GetObject("tbMinQtty.PasswordChar"), Char)
        Me.tbMinQtty.RightToLeft = CType(resources.GetObject("tbMinQtty.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbMinQtty.ScrollBars = CType(resources.GetObject("tbMinQtty.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbMinQtty.Size = CType(resources.GetObject("tbMinQtty.Size"), System.Drawing.Size)
        Me.tbMinQtty.TabIndex = CType(resources.GetObject("tbMinQtty.TabIndex"), Integer)
        Me.tbMinQtty.Text = resources.GetString("tbMinQtty.Text")
        Me.tbMinQtty.TextAlign = CType(resources.GetObject("tbMinQtty.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbMinQtty, resources.GetString("tbMinQtty.ToolTip"))
        Me.tbMinQtty.Visible = CType(resources.GetObject("tbMinQtty.Visible"), Boolean)
        Me.tbMinQtty.WordWrap = CType(resources.GetObject("tbMinQtty.WordWrap"), Boolean)
        '
        'cbMeasure2
        '
        Me.cbMeasure2.AccessibleDescription = resources.GetString("cbMeasure2.AccessibleDescription")
        Me.cbMeasure2.AccessibleName = resources.GetString("cbMeasure2.AccessibleName")
        Me.cbMeasure2.Anchor = CType(resources.GetObject("cbMeasure2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbMeasure2.BackgroundImage = CType(resources.GetObject("cbMeasure2.BackgroundImage"), System.Drawing.Image)
        Me.cbMeasure2.Dock = CType(resources.GetObject("cbMeasure2.Dock"), System.Windows.Forms.DockStyle)
        Me.cbMeasure2.Enabled = CType(resources.GetObject("cbMeasure2.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.cbMeasure2, resources.GetString("cbMeasure2.Error"))
        Me.cbMeasure2.Font = CType(resources.GetObject("cbMeasure2.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.cbMeasure2, CType(resources.GetObject("cbMeasure2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.cbMeasure2, CType(resources.GetObject("cbMeasure2.IconPadding"), Integer))
        Me.cbMeasure2.ImeMode = CType(resources.GetObject("cbMeasure2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbMeasure2.IntegralHeight = CType(resources.GetObject("cbMeasure2.IntegralHeight"), Boolean)
        Me.cbMeasure2.ItemHeight = CType(resources.GetObject("cbMeasure2.ItemHeight"), Integer)
        Me.cbMeasure2.Location = CType(resources.GetObject("cbMeasure2.Location"), System.Drawing.Point)
        Me.cbMeasure2.MaxDropDownItems = CType(resources.GetObject("cbMeasure2.MaxDropDownItems"), Integer)
        Me.cbMeasure2.MaxLength = CType(resources.GetObject("cbMeasure2.MaxLength"), Integer)
        Me.cbMeasure2.Name = "cbMeasure2"
        Me.cbMeasure2.RightToLeft = CType(resources.GetObject("cbMeasure2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbMeasure2.Size = CType(resources.GetObject("cbMeasure2.Size"), System.Drawing.Size)
        Me.cbMeasure2.TabIndex = CType(resources.GetObject("cbMeasure2.TabIndex"), Integer)
        Me.cbMeasure2.Text = resources.GetString("cbMeasure2.Text")
        Me.TelbebexToolTip.SetToolTip(Me.cbMeasure2, resources.GetString("cbMeasure2.ToolTip"))
        Me.cbMeasure2.Visible = CType(resources.GetObject("cbMeasure2.Visible"), Boolean)
        '
        'lblMeasure1
        '
        Me.lblMeasure1.AccessibleDescription = resources.GetString("lblMeasure1.AccessibleDescription")
        Me.lblMeasure1.AccessibleName = resources.GetString("lblMeasure1.AccessibleName")
        Me.lblMeasure1.Anchor = CType(resources.GetObject("lblMeasure1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMeasure1.AutoSize = CType(resources.GetObject("lblMeasure1.AutoSize"), Boolean)
        Me.lblMeasure1.Dock = CType(resources.GetObject("lblMeasure1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMeasure1.Enabled = CType(resources.GetObject("lblMeasure1.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblMeasure1, resources.GetString("lblMeasure1.Error"))
        Me.lblMeasure1.Font = CType(resources.GetObject("lblMeasure1.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblMeasure1, CType(resources.GetObject("lblMeasure1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblMeasure1, CType(resources.GetObject("lblMeasure1.IconPadding"), Integer))
        Me.lblMeasure1.Image = CType(resources.GetObject("lblMeasure1.Image"), System.Drawing.Image)
        Me.lblMeasure1.ImageAlign = CType(resources.GetObject("lblMeasure1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMeasure1.ImageIndex = CType(resources.GetObject("lblMeasure1.ImageIndex"), Integer)
        Me.lblMeasure1.ImeMode = CType(resources.GetObject("lblMeasure1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMeasure1.Location = CType(resources.GetObject("lblMeasure1.Location"), System.Drawing.Point)
        Me.lblMeasure1.Name = "lblMeasure1"
        Me.lblMeasure1.RightToLeft = CType(resources.GetObject("lblMeasure1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMeasure1.Size = CType(resources.GetObject("lblMeasure1.Size"), System.Drawing.Size)
        Me.lblMeasure1.TabIndex = CType(resources.GetObject("lblMeasure1.TabIndex"), Integer)
        Me.lblMeasure1.Text = resources.GetString("lblMeasure1.Text")
        Me.lblMeasure1.TextAlign = CType(resources.GetObject("lblMeasure1.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblMeasure1, resources.GetString("lblMeasure1.ToolTip"))
        Me.lblMeasure1.Visible = CType(resources.GetObject("lblMeasure1.Visible"), Boolean)
        '
        'lblType
        '
        Me.lblType.AccessibleDescription = resources.GetString("lblType.AccessibleDescription")
        Me.lblType.AccessibleName = resources.GetString("lblType.AccessibleName")
        Me.lblType.Anchor = CType(resources.GetObject("lblType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblType.AutoSize = CType(resources.GetObject("lblType.AutoSize"), Boolean)
        Me.lblType.Dock = CType(resources.GetObject("lblType.Dock"), System.Windows.Forms.DockStyle)
        Me.lblType.Enabled = CType(resources.GetObject("lblType.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblType, resources.GetString("lblType.Error"))
        Me.lblType.Font = CType(resources.GetObject("lblType.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblType, CType(resources.GetObject("lblType.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblType, CType(resources.GetObject("lblType.IconPadding"), Integer))
        Me.lblType.Image = CType(resources.GetObject("lblType.Image"), System.Drawing.Image)
        Me.lblType.ImageAlign = CType(resources.GetObject("lblType.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblType.ImageIndex = CType(resources.GetObject("lblType.ImageIndex"), Integer)
        Me.lblType.ImeMode = CType(resources.GetObject("lblType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblType.Location = CType(resources.GetObject("lblType.Location"), System.Drawing.Point)
        Me.lblType.Name = "lblType"
        Me.lblType.RightToLeft = CType(resources.GetObject("lblType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblType.Size = CType(resources.GetObject("lblType.Size"), System.Drawing.Size)
        Me.lblType.TabIndex = CType(resources.GetObject("lblType.TabIndex"), Integer)
        Me.lblType.Text = resources.GetString("lblType.Text")
        Me.lblType.TextAlign = CType(resources.GetObject("lblType.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblType, resources.GetString("lblType.ToolTip"))
        Me.lblType.Visible = CType(resources.GetObject("lblType.Visible"), Boolean)
        '
        'lblRatio
        '
        Me.lblRatio.AccessibleDescription = resources.GetString("lblRatio.AccessibleDescription")
        Me.lblRatio.AccessibleName = resources.GetString("lblRatio.AccessibleName")
        Me.lblRatio.Anchor = CType(resources.GetObject("lblRatio.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRatio.AutoSize = CType(resources.GetObject("lblRatio.AutoSize"), Boolean)
        Me.lblRatio.Dock = CType(resources.GetObject("lblRatio.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRatio.Enabled = CType(resources.GetObject("lblRatio.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblRatio, resources.GetString("lblRatio.Error"))
        Me.lblRatio.Font = CType(resources.GetObject("lblRatio.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblRatio, CType(resources.GetObject("lblRatio.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblRatio, CType(resources.GetObject("lblRatio.IconPadding"), Integer))
        Me.lblRatio.Image = CType(resources.GetObject("lblRatio.Image"), System.Drawing.Image)
        Me.lblRatio.ImageAlign = CType(resources.GetObject("lblRatio.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRatio.ImageIndex = CType(resources.GetObject("lblRatio.ImageIndex"), Integer)
        Me.lblRatio.ImeMode = CType(resources.GetObject("lblRatio.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRatio.Location = CType(resources.GetObject("lblRatio.Location"), System.Drawing.Point)
        Me.lblRatio.Name = "lblRatio"
        Me.lblRatio.RightToLeft = CType(resources.GetObject("lblRatio.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRatio.Size = CType(resources.GetObject("lblRatio.Size"), System.Drawing.Size)
        Me.lblRatio.TabIndex = CType(resources.GetObject("lblRatio.TabIndex"), Integer)
        Me.lblRatio.Text = resources.GetString("lblRatio.Text")
        Me.lblRatio.TextAlign = CType(resources.GetObject("lblRatio.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblRatio, resources.GetString("lblRatio.ToolTip"))
        Me.lblRatio.Visible = CType(resources.GetObject("lblRatio.Visible"), Boolean)
        '
        'cbType
        '
        Me.cbType.AccessibleDescription = resources.GetString("cbType.AccessibleDescription")
        Me.cbType.AccessibleName = resources.GetString("cbType.AccessibleName")
        Me.cbType.Anchor = CType(resources.GetObject("cbType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbType.BackgroundImage = CType(resources.GetObject("cbType.BackgroundImage"), System.Drawing.Image)
        Me.cbType.Dock = CType(resources.GetObject("cbType.Dock"), System.Windows.Forms.DockStyle)
        Me.cbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbType.Enabled = CType(resources.GetObject("cbType.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.cbType, resources.GetString("cbType.Error"))
        Me.cbType.Font = CType(resources.GetObject("cbType.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.cbType, CType(resources.GetObject("cbType.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.cbType, CType(resources.GetObject("cbType.IconPadding"), Integer))
        Me.cbType.ImeMode = CType(resources.GetObject("cbType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbType.IntegralHeight = CType(resources.GetObject("cbType.IntegralHeight"), Boolean)
        Me.cbType.ItemHeight = CType(resources.GetObject("cbType.ItemHeight"), Integer)
        Me.cbType.Location = CType(resources.GetObject("cbType.Location"), System.Drawing.Point)
        Me.cbType.MaxDropDownItems = CType(resources.GetObject("cbType.MaxDropDownItems"), Integer)
        Me.cbType.MaxLength = CType(resources.GetObject("cbType.MaxLength"), Integer)
        Me.cbType.Name = "cbType"
        Me.cbType.RightToLeft = CType(resources.GetObject("cbType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbType.Size = CType(resources.GetObject("cbType.Size"), System.Drawing.Size)
        Me.cbType.TabIndex = CType(resources.GetObject("cbType.TabIndex"), Integer)
        Me.cbType.Text = resources.GetString("cbType.Text")
        Me.TelbebexToolTip.SetToolTip(Me.cbType, resources.GetString("cbType.ToolTip"))
        Me.cbType.Visible = CType(resources.GetObject("cbType.Visible"), Boolean)
        '
        'cbMeasure1
        '
        Me.cbMeasure1.AccessibleDescription = resources.GetString("cbMeasure1.AccessibleDescription")
        Me.cbMeasure1.AccessibleName = resources.GetString("cbMeasure1.AccessibleName")
        Me.cbMeasure1.Anchor = CType(resources.GetObject("cbMeasure1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbMeasure1.BackgroundImage = CType(resources.GetObject("cbMeasure1.BackgroundImage"), System.Drawing.Image)
        Me.cbMeasure1.Dock = CType(resources.GetObject("cbMeasure1.Dock"), System.Windows.Forms.DockStyle)
        Me.cbMeasure1.Enabled = CType(resources.GetObject("cbMeasure1.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.cbMeasure1, resources.GetString("cbMeasure1.Error"))
        Me.cbMeasure1.Font = CType(resources.GetObject("cbMeasure1.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.cbMeasure1, CType(resources.GetObject("cbMeasure1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.cbMeasure1, CType(resources.GetObject("cbMeasure1.IconPadding"), Integer))
        Me.cbMeasure1.ImeMode = CType(resources.GetObject("cbMeasure1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbMeasure1.IntegralHeight = CType(resources.GetObject("cbMeasure1.IntegralHeight"), Boolean)
        Me.cbMeasure1.ItemHeight = CType(resources.GetObject("cbMeasure1.ItemHeight"), Integer)
        Me.cbMeasure1.Location = CType(resources.GetObject("cbMeasure1.Location"), System.Drawing.Point)
        Me.cbMeasure1.MaxDropDownItems = CType(resources.GetObject("cbMeasure1.MaxDropDownItems"), Integer)
        Me.cbMeasure1.MaxLength = CType(resources.GetObject("cbMeasure1.MaxLength"), Integer)
        Me.cbMeasure1.Name = "cbMeasure1"
        Me.cbMeasure1.RightToLeft = CType(resources.GetObject("cbMeasure1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cbMeasure1.Size = CType(resources.GetObject("cbMeasure1.Size"), System.Drawing.Size)
        Me.cbMeasure1.TabIndex = CType(resources.GetObject("cbMeasure1.TabIndex"), Integer)
        Me.cbMeasure1.Text = resources.GetString("cbMeasure1.Text")
        Me.TelbebexToolTip.SetToolTip(Me.cbMeasure1, resources.GetString("cbMeasure1.ToolTip"))
        Me.cbMeasure1.Visible = CType(resources.GetObject("cbMeasure1.Visible"), Boolean)
        '
        'lblMeasure2
        '
        Me.lblMeasure2.AccessibleDescription = resources.GetString("lblMeasure2.AccessibleDescription")
        Me.lblMeasure2.AccessibleName = resources.GetString("lblMeasure2.AccessibleName")
        Me.lblMeasure2.Anchor = CType(resources.GetObject("lblMeasure2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMeasure2.AutoSize = CType(resources.GetObject("lblMeasure2.AutoSize"), Boolean)
        Me.lblMeasure2.Dock = CType(resources.GetObject("lblMeasure2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMeasure2.Enabled = CType(resources.GetObject("lblMeasure2.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.lblMeasure2, resources.GetString("lblMeasure2.Error"))
        Me.lblMeasure2.Font = CType(resources.GetObject("lblMeasure2.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.lblMeasure2, CType(resources.GetObject("lblMeasure2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.lblMeasure2, CType(resources.GetObject("lblMeasure2.IconPadding"), Integer))
        Me.lblMeasure2.Image = CType(resources.GetObject("lblMeasure2.Image"), System.Drawing.Image)
        Me.lblMeasure2.ImageAlign = CType(resources.GetObject("lblMeasure2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMeasure2.ImageIndex = CType(resources.GetObject("lblMeasure2.ImageIndex"), Integer)
        Me.lblMeasure2.ImeMode = CType(resources.GetObject("lblMeasure2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMeasure2.Location = CType(resources.GetObject("lblMeasure2.Location"), System.Drawing.Point)
        Me.lblMeasure2.Name = "lblMeasure2"
        Me.lblMeasure2.RightToLeft = CType(resources.GetObject("lblMeasure2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMeasure2.Size = CType(resources.GetObject("lblMeasure2.Size"), System.Drawing.Size)
        Me.lblMeasure2.TabIndex = CType(resources.GetObject("lblMeasure2.TabIndex"), Integer)
        Me.lblMeasure2.Text = resources.GetString("lblMeasure2.Text")
        Me.lblMeasure2.TextAlign = CType(resources.GetObject("lblMeasure2.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.lblMeasure2, resources.GetString("lblMeasure2.ToolTip"))
        Me.lblMeasure2.Visible = CType(resources.GetObject("lblMeasure2.Visible"), Boolean)
        '
        'tbRatio
        '
        Me.tbRatio.AccessibleDescription = resources.GetString("tbRatio.AccessibleDescription")
        Me.tbRatio.AccessibleName = resources.GetString("tbRatio.AccessibleName")
        Me.tbRatio.Anchor = CType(resources.GetObject("tbRatio.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbRatio.AutoSize = CType(resources.GetObject("tbRatio.AutoSize"), Boolean)
        Me.tbRatio.BackgroundImage = CType(resources.GetObject("tbRatio.BackgroundImage"), System.Drawing.Image)
        Me.tbRatio.Dock = CType(resources.GetObject("tbRatio.Dock"), System.Windows.Forms.DockStyle)
        Me.tbRatio.Enabled = CType(resources.GetObject("tbRatio.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.tbRatio, resources.GetString("tbRatio.Error"))
        Me.tbRatio.Font = CType(resources.GetObject("tbRatio.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.tbRatio, CType(resources.GetObject("tbRatio.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.tbRatio, CType(resources.GetObject("tbRatio.IconPadding"), Integer))
        Me.tbRatio.ImeMode = CType(resources.GetObject("tbRatio.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbRatio.Location = CType(resources.GetObject("tbRatio.Location"), System.Drawing.Point)
        Me.tbRatio.MaxLength = CType(resources.GetObject("tbRatio.MaxLength"), Integer)
        Me.tbRatio.Multiline = CType(resources.GetObject("tbRatio.Multiline"), Boolean)
        Me.tbRatio.Name = "tbRatio"
        Me.tbRatio.PasswordChar = CType(resources.GetObject("tbRatio.PasswordChar"), Char)
        Me.tbRatio.RightToLeft = CType(resources.GetObject("tbRatio.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbRatio.ScrollBars = CType(resources.GetObject("tbRatio.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.tbRatio.Size = CType(resources.GetObject("tbRatio.Size"), System.Drawing.Size)
        Me.tbRatio.TabIndex = CType(resources.GetObject("tbRatio.TabIndex"), Integer)
        Me.tbRatio.Text = resources.GetString("tbRatio.Text")
        Me.tbRatio.TextAlign = CType(resources.GetObject("tbRatio.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.tbRatio, resources.GetString("tbRatio.ToolTip"))
        Me.tbRatio.Visible = CType(resources.GetObject("tbRatio.Visible"), Boolean)
        Me.tbRatio.WordWrap = CType(resources.GetObject("tbRatio.WordWrap"), Boolean)
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = resources.GetString("TabPage3.AccessibleDescription")
        Me.TabPage3.AccessibleName = resources.GetString("TabPage3.AccessibleName")
        Me.TabPage3.Anchor = CType(resources.GetObject("TabPage3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage3.AutoScroll = CType(resources.GetObject("TabPage3.AutoScroll"), Boolean)
        Me.TabPage3.AutoScrollMargin = CType(resources.GetObject("TabPage3.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage3.AutoScrollMinSize = CType(resources.GetObject("TabPage3.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage3.BackgroundImage = CType(resources.GetObject("TabPage3.BackgroundImage"), System.Drawing.Image)
        Me.TabPage3.Controls.Add(Me.btnDeleteGroup)
        Me.TabPage3.Controls.Add(Me.btnEditGroup)
        Me.TabPage3.Controls.Add(Me.btnNewGroup)
        Me.TabPage3.Controls.Add(Me.trvGroups)
        Me.TabPage3.Dock = CType(resources.GetObject("TabPage3.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage3.Enabled = CType(resources.GetObject("TabPage3.Enabled"), Boolean)
        Me.TabPage3.Font = CType(resources.GetObject("TabPage3.Font"), System.Drawing.Font)
        Me.TabPage3.ImageIndex = CType(resources.GetObject("TabPage3.ImageIndex"), Integer)
        Me.TabPage3.ImeMode = CType(resources.GetObject("TabPage3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage3.Location = CType(resources.GetObject("TabPage3.Location"), System.Drawing.Point)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.RightToLeft = CType(resources.GetObject("TabPage3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage3.Size = CType(resources.GetObject("TabPage3.Size"), System.Drawing.Size)
        Me.TabPage3.TabIndex = CType(resources.GetObject("TabPage3.TabIndex"), Integer)
        Me.TabPage3.Text = resources.GetString("TabPage3.Text")
        Me.TelbebexToolTip.SetToolTip(Me.TabPage3, resources.GetString("TabPage3.ToolTip"))
        Me.TabPage3.ToolTipText = resources.GetString("TabPage3.ToolTipText")
        Me.TabPage3.Visible = CType(resources.GetObject("TabPage3.Visible"), Boolean)
        '
        'btnDeleteGroup
        '
        Me.btnDeleteGroup.AccessibleDescription = resources.GetString("btnDeleteGroup.AccessibleDescription")
        Me.btnDeleteGroup.AccessibleName = resources.GetString("btnDeleteGroup.AccessibleName")
        Me.btnDeleteGroup.Anchor = CType(resources.GetObject("btnDeleteGroup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteGroup.BackgroundImage = CType(resources.GetObject("btnDeleteGroup.BackgroundImage"), System.Drawing.Image)
        Me.btnDeleteGroup.Dock = CType(resources.GetObject("btnDeleteGroup.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDeleteGroup.Enabled = CType(resources.GetObject("btnDeleteGroup.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.btnDeleteGroup, resources.GetString("btnDeleteGroup.Error"))
        Me.btnDeleteGroup.FlatStyle = CType(resources.GetObject("btnDeleteGroup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDeleteGroup.Font = CType(resources.GetObject("btnDeleteGroup.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.btnDeleteGroup, CType(resources.GetObject("btnDeleteGroup.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.btnDeleteGroup, CType(resources.GetObject("btnDeleteGroup.IconPadding"), Integer))
        Me.btnDeleteGroup.Image = CType(resources.GetObject("btnDeleteGroup.Image"), System.Drawing.Image)
        Me.btnDeleteGroup.ImageAlign = CType(resources.GetObject("btnDeleteGroup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDeleteGroup.ImageIndex = CType(resources.GetObject("btnDeleteGroup.ImageIndex"), Integer)
        Me.btnDeleteGroup.ImeMode = CType(resources.GetObject("btnDeleteGroup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDeleteGroup.Location = CType(resources.GetObject("btnDeleteGroup.Location"), System.Drawing.Point)
        Me.btnDeleteGroup.Name = "btnDeleteGroup"
        Me.btnDeleteGroup.RightToLeft = CType(resources.GetObject("btnDeleteGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnDeleteGroup.Size = CType(resources.GetObject("btnDeleteGroup.Size"), System.Drawing.Size)
        Me.btnDeleteGroup.TabIndex = CType(resources.GetObject("btnDeleteGroup.TabIndex"), Integer)
        Me.btnDeleteGroup.Text = resources.GetString("btnDeleteGroup.Text")
        Me.btnDeleteGroup.TextAlign = CType(resources.GetObject("btnDeleteGroup.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.btnDeleteGroup, resources.GetString("btnDeleteGroup.ToolTip"))
        Me.btnDeleteGroup.Visible = CType(resources.GetObject("btnDeleteGroup.Visible"), Boolean)
        '
        'btnEditGroup
        '
        Me.btnEditGroup.AccessibleDescription = resources.GetString("btnEditGroup.AccessibleDescription")
        Me.btnEditGroup.AccessibleName = resources.GetString("btnEditGroup.AccessibleName")
        Me.btnEditGroup.Anchor = CType(resources.GetObject("btnEditGroup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEditGroup.BackgroundImage = CType(resources.GetObject("btnEditGroup.BackgroundImage"), System.Drawing.Image)
        Me.btnEditGroup.Dock = CType(resources.GetObject("btnEditGroup.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEditGroup.Enabled = CType(resources.GetObject("btnEditGroup.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.btnEditGroup, resources.GetString("btnEditGroup.Error"))
        Me.btnEditGroup.FlatStyle = CType(resources.GetObject("btnEditGroup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEditGroup.Font = CType(resources.GetObject("btnEditGroup.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.btnEditGroup, CType(resources.GetObject("btnEditGroup.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.btnEditGroup, CType(resources.GetObject("btnEditGroup.IconPadding"), Integer))
        Me.btnEditGroup.Image = CType(resources.GetObject("btnEditGroup.Image"), System.Drawing.Image)
        Me.btnEditGroup.ImageAlign = CType(resources.GetObject("btnEditGroup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEditGroup.ImageIndex = CType(resources.GetObject("btnEditGroup.ImageIndex"), Integer)
        Me.btnEditGroup.ImeMode = CType(resources.GetObject("btnEditGroup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEditGroup.Location = CType(resources.GetObject("btnEditGroup.Location"), System.Drawing.Point)
        Me.btnEditGroup.Name = "btnEditGroup"
        Me.btnEditGroup.RightToLeft = CType(resources.GetObject("btnEditGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEditGroup.Size = CType(resources.GetObject("btnEditGroup.Size"), System.Drawing.Size)
        Me.btnEditGroup.TabIndex = CType(resources.GetObject("btnEditGroup.TabIndex"), Integer)
        Me.btnEditGroup.Text = resources.GetString("btnEditGroup.Text")
        Me.btnEditGroup.TextAlign = CType(resources.GetObject("btnEditGroup.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.btnEditGroup, resources.GetString("btnEditGroup.ToolTip"))
        Me.btnEditGroup.Visible = CType(resources.GetObject("btnEditGroup.Visible"), Boolean)
        '
        'btnNewGroup
        '
        Me.btnNewGroup.AccessibleDescription = resources.GetString("btnNewGroup.AccessibleDescription")
        Me.btnNewGroup.AccessibleName = resources.GetString("btnNewGroup.AccessibleName")
        Me.btnNewGroup.Anchor = CType(resources.GetObject("btnNewGroup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnNewGroup.BackgroundImage = CType(resources.GetObject("btnNewGroup.BackgroundImage"), System.Drawing.Image)
        Me.btnNewGroup.Dock = CType(resources.GetObject("btnNewGroup.Dock"), System.Windows.Forms.DockStyle)
        Me.btnNewGroup.Enabled = CType(resources.GetObject("btnNewGroup.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.btnNewGroup, resources.GetString("btnNewGroup.Error"))
        Me.btnNewGroup.FlatStyle = CType(resources.GetObject("btnNewGroup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnNewGroup.Font = CType(resources.GetObject("btnNewGroup.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.btnNewGroup, CType(resources.GetObject("btnNewGroup.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.btnNewGroup, CType(resources.GetObject("btnNewGroup.IconPadding"), Integer))
        Me.btnNewGroup.Image = CType(resources.GetObject("btnNewGroup.Image"), System.Drawing.Image)
        Me.btnNewGroup.ImageAlign = CType(resources.GetObject("btnNewGroup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnNewGroup.ImageIndex = CType(resources.GetObject("btnNewGroup.ImageIndex"), Integer)
        Me.btnNewGroup.ImeMode = CType(resources.GetObject("btnNewGroup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnNewGroup.Location = CType(resources.GetObject("btnNewGroup.Location"), System.Drawing.Point)
        Me.btnNewGroup.Name = "btnNewGroup"
        Me.btnNewGroup.RightToLeft = CType(resources.GetObject("btnNewGroup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnNewGroup.Size = CType(resources.GetObject("btnNewGroup.Size"), System.Drawing.Size)
        Me.btnNewGroup.TabIndex = CType(resources.GetObject("btnNewGroup.TabIndex"), Integer)
        Me.btnNewGroup.Text = resources.GetString("btnNewGroup.Text")
        Me.btnNewGroup.TextAlign = CType(resources.GetObject("btnNewGroup.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.btnNewGroup, resources.GetString("btnNewGroup.ToolTip"))
        Me.btnNewGroup.Visible = CType(resources.GetObject("btnNewGroup.Visible"), Boolean)
        '
        'trvGroups
        '
        Me.trvGroups.AccessibleDescription = resources.GetString("trvGroups.AccessibleDescription")
        Me.trvGroups.AccessibleName = resources.GetString("trvGroups.AccessibleName")
        Me.trvGroups.Anchor = CType(resources.GetObject("trvGroups.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.trvGroups.BackgroundImage = CType(resources.GetObject("trvGroups.BackgroundImage"), System.Drawing.Image)
        Me.trvGroups.Dock = CType(resources.GetObject("trvGroups.Dock"), System.Windows.Forms.DockStyle)
        Me.trvGroups.Enabled = CType(resources.GetObject("trvGroups.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.trvGroups, resources.GetString("trvGroups.Error"))
        Me.trvGroups.Font = CType(resources.GetObject("trvGroups.Font"), System.Drawing.Font)
        Me.trvGroups.HideSelection = False
        Me.OperationErrorProvider.SetIconAlignment(Me.trvGroups, CType(resources.GetObject("trvGroups.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.trvGroups, CType(resources.GetObject("trvGroups.IconPadding"), Integer))
        Me.trvGroups.ImageIndex = CType(resources.GetObject("trvGroups.ImageIndex"), Integer)
        Me.trvGroups.ImeMode = CType(resources.GetObject("trvGroups.ImeMode"), System.Windows.Forms.ImeMode)
        Me.trvGroups.Indent = CType(resources.GetObject("trvGroups.Indent"), Integer)
        Me.trvGroups.ItemHeight = CType(resources.GetObject("trvGroups.ItemHeight"), Integer)
        Me.trvGroups.Location = CType(resources.GetObject("trvGroups.Location"), System.Drawing.Point)
        Me.trvGroups.Name = "trvGroups"
        Me.trvGroups.RightToLeft = CType(resources.GetObject("trvGroups.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.trvGroups.SelectedImageIndex = CType(resources.GetObject("trvGroups.SelectedImageIndex"), Integer)
        Me.trvGroups.Size = CType(resources.GetObject("trvGroups.Size"), System.Drawing.Size)
        Me.trvGroups.Sorted = True
        Me.trvGroups.TabIndex = CType(resources.GetObject("trvGroups.TabIndex"), Integer)
        Me.trvGroups.Text = resources.GetString("trvGroups.Text")
        Me.TelbebexToolTip.SetToolTip(Me.trvGroups, resources.GetString("trvGroups.ToolTip"))
        Me.trvGroups.Visible = CType(resources.GetObject("trvGroups.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.btnCancel, resources.GetString("btnCancel.Error"))
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.btnCancel, CType(resources.GetObject("btnCancel.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.btnCancel, CType(resources.GetObject("btnCancel.IconPadding"), Integer))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.btnCancel, resources.GetString("btnCancel.ToolTip"))
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
        '
        'chbIsVeryUsed
        '
        Me.chbIsVeryUsed.AccessibleDescription = resources.GetString("chbIsVeryUsed.AccessibleDescription")
        Me.chbIsVeryUsed.AccessibleName = resources.GetString("chbIsVeryUsed.AccessibleName")
        Me.chbIsVeryUsed.Anchor = CType(resources.GetObject("chbIsVeryUsed.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chbIsVeryUsed.Appearance = CType(resources.GetObject("chbIsVeryUsed.Appearance"), System.Windows.Forms.Appearance)
        Me.chbIsVeryUsed.BackgroundImage = CType(resources.GetObject("chbIsVeryUsed.BackgroundImage"), System.Drawing.Image)
        Me.chbIsVeryUsed.CheckAlign = CType(resources.GetObject("chbIsVeryUsed.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chbIsVeryUsed.Dock = CType(resources.GetObject("chbIsVeryUsed.Dock"), System.Windows.Forms.DockStyle)
        Me.chbIsVeryUsed.Enabled = CType(resources.GetObject("chbIsVeryUsed.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.chbIsVeryUsed, resources.GetString("chbIsVeryUsed.Error"))
        Me.chbIsVeryUsed.FlatStyle = CType(resources.GetObject("chbIsVeryUsed.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chbIsVeryUsed.Font = CType(resources.GetObject("chbIsVeryUsed.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.chbIsVeryUsed, CType(resources.GetObject("chbIsVeryUsed.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.chbIsVeryUsed, CType(resources.GetObject("chbIsVeryUsed.IconPadding"), Integer))
        Me.chbIsVeryUsed.Image = CType(resources.GetObject("chbIsVeryUsed.Image"), System.Drawing.Image)
        Me.chbIsVeryUsed.ImageAlign = CType(resources.GetObject("chbIsVeryUsed.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chbIsVeryUsed.ImageIndex = CType(resources.GetObject("chbIsVeryUsed.ImageIndex"), Integer)
        Me.chbIsVeryUsed.ImeMode = CType(resources.GetObject("chbIsVeryUsed.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chbIsVeryUsed.Location = CType(resources.GetObject("chbIsVeryUsed.Location"), System.Drawing.Point)
        Me.chbIsVeryUsed.Name = "chbIsVeryUsed"
        Me.chbIsVeryUsed.RightToLeft = CType(resources.GetObject("chbIsVeryUsed.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chbIsVeryUsed.Size = CType(resources.GetObject("chbIsVeryUsed.Size"), System.Drawing.Size)
        Me.chbIsVeryUsed.TabIndex = CType(resources.GetObject("chbIsVeryUsed.TabIndex"), Integer)
        Me.chbIsVeryUsed.Text = resources.GetString("chbIsVeryUsed.Text")
        Me.chbIsVeryUsed.TextAlign = CType(resources.GetObject("chbIsVeryUsed.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.chbIsVeryUsed, resources.GetString("chbIsVeryUsed.ToolTip"))
        Me.chbIsVeryUsed.Visible = CType(resources.GetObject("chbIsVeryUsed.Visible"), Boolean)
        '
        'OperationErrorProvider
        '
        Me.OperationErrorProvider.ContainerControl = Me
        Me.OperationErrorProvider.Icon = CType(resources.GetObject("OperationErrorProvider.Icon"), System.Drawing.Icon)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.OperationErrorProvider.SetError(Me.btnOK, resources.GetString("btnOK.Error"))
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.OperationErrorProvider.SetIconAlignment(Me.btnOK, CType(resources.GetObject("btnOK.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.OperationErrorProvider.SetIconPadding(Me.btnOK, CType(resources.GetObject("btnOK.IconPadding"), Integer))
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.TelbebexToolTip.SetToolTip(Me.btnOK, resources.GetString("btnOK.ToolTip"))
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'OperationsEditForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chbIsVeryUsed)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tabOperations)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "OperationsEditForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TelbebexToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.tabOperations.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents tbCode As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cbType As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnDeleteGroup As System.Windows.Forms.Button
    Friend WithEvents btnEditGroup As System.Windows.Forms.Button
    Friend WithEvents btnNewGroup As System.Windows.Forms.Button
    Friend WithEvents trvGroups As System.Windows.Forms.TreeView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chbIsVeryUsed As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblCatalog As System.Windows.Forms.Label
    Friend WithEvents lbBarcode As System.Windows.Forms.Label
    Friend WithEvents tbDescription As System.Windows.Forms.TextBox
    Friend WithEvents tbCatalog1 As System.Windows.Forms.TextBox
    Friend WithEvents tbBarcode1 As System.Windows.Forms.TextBox
    Friend WithEvents tbBarcode2 As System.Windows.Forms.TextBox
    Friend WithEvents tbBarcode3 As System.Windows.Forms.TextBox
    Friend WithEvents tbCatalog2 As System.Windows.Forms.TextBox
    Friend WithEvents tbCatalog3 As System.Windows.Forms.TextBox
    Friend WithEvents lblMeasure1 As System.Windows.Forms.Label
    Friend WithEvents lblRatio As System.Windows.Forms.Label
    Friend WithEvents cbMeasure1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMeasure2 As System.Windows.Forms.Label
    Friend WithEvents cbMeasure2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMinQtty As System.Windows.Forms.Label
    Friend WithEvents tbMinQtty As System.Windows.Forms.TextBox
    Friend WithEvents lblNominalQtty As System.Windows.Forms.Label
    Friend WithEvents tbNominalQtty As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents tabOperations As System.Windows.Forms.TabControl
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents tbRatio As System.Windows.Forms.TextBox
    Friend WithEvents OperationErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents TelbebexToolTip As System.Windows.Forms.ToolTip
End Class
