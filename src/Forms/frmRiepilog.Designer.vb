Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRiepilog
    Inherits DataPLAN_SDK.Forms.frmBase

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRiepilog))
        Me.pnlTreeviewTop = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtYear = New System.Windows.Forms.NumericUpDown
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmbDocumentTypeDetails = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbPeopleEntityName = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlRiepilog = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tvPeople = New System.Windows.Forms.TreeView
        Me.Tv_Context = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnModifyTv = New System.Windows.Forms.ToolStripMenuItem
        Me.btnDeleteTv = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DGW = New System.Windows.Forms.DataGridView
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnImage = New System.Windows.Forms.DataGridViewImageColumn
        Me.DGW_EntityNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EntityDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGW_SubEntityTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubEntityDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGW_DocumentDateColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocumentNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IdPeopleDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TotalIVADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGW_Context = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.btnModifyDGW = New System.Windows.Forms.ToolStripMenuItem
        Me.btnDeleteDGW = New System.Windows.Forms.ToolStripMenuItem
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Common = New DocumentLibrary.Data.Common
        Me.StatusStrip1 = New DataPLAN_SDK.Controls.StatusStrip
        Me.lblRowCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.srcGrid = New DataPLAN_SDK.Controls.SearchGrid.SearchGrid
        Me.pnlTreeviewTop.SuspendLayout()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRiepilog.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Tv_Context.SuspendLayout()
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DGW_Context.SuspendLayout()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Common, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTreeviewTop
        '
        Me.pnlTreeviewTop.BackColor = System.Drawing.Color.White
        Me.pnlTreeviewTop.Controls.Add(Me.Label2)
        Me.pnlTreeviewTop.Controls.Add(Me.txtYear)
        Me.pnlTreeviewTop.Controls.Add(Me.PictureBox1)
        Me.pnlTreeviewTop.Controls.Add(Me.cmbDocumentTypeDetails)
        Me.pnlTreeviewTop.Controls.Add(Me.Label3)
        Me.pnlTreeviewTop.Controls.Add(Me.cmbPeopleEntityName)
        Me.pnlTreeviewTop.Controls.Add(Me.Label1)
        Me.pnlTreeviewTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTreeviewTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTreeviewTop.Name = "pnlTreeviewTop"
        Me.pnlTreeviewTop.Size = New System.Drawing.Size(777, 67)
        Me.pnlTreeviewTop.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(357, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Anno:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(411, 9)
        Me.txtYear.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtYear.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(47, 20)
        Me.txtYear.TabIndex = 4
        Me.txtYear.Value = New Decimal(New Integer() {1900, 0, 0, 0})
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Document_32
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'cmbDocumentTypeDetails
        '
        Me.cmbDocumentTypeDetails.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDocumentTypeDetails.FormattingEnabled = True
        Me.cmbDocumentTypeDetails.Location = New System.Drawing.Point(183, 36)
        Me.cmbDocumentTypeDetails.Name = "cmbDocumentTypeDetails"
        Me.cmbDocumentTypeDetails.Size = New System.Drawing.Size(151, 21)
        Me.cmbDocumentTypeDetails.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(112, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Documento:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPeopleEntityName
        '
        Me.cmbPeopleEntityName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPeopleEntityName.FormattingEnabled = True
        Me.cmbPeopleEntityName.Location = New System.Drawing.Point(183, 9)
        Me.cmbPeopleEntityName.Name = "cmbPeopleEntityName"
        Me.cmbPeopleEntityName.Size = New System.Drawing.Size(151, 21)
        Me.cmbPeopleEntityName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(74, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleziona un people:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRiepilog
        '
        Me.pnlRiepilog.Controls.Add(Me.SplitContainer1)
        Me.pnlRiepilog.Controls.Add(Me.srcGrid)
        Me.pnlRiepilog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRiepilog.Location = New System.Drawing.Point(0, 67)
        Me.pnlRiepilog.Name = "pnlRiepilog"
        Me.pnlRiepilog.Size = New System.Drawing.Size(777, 382)
        Me.pnlRiepilog.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 22)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvPeople)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DGW)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(777, 360)
        Me.SplitContainer1.SplitterDistance = 258
        Me.SplitContainer1.TabIndex = 0
        '
        'tvPeople
        '
        Me.tvPeople.ContextMenuStrip = Me.Tv_Context
        Me.tvPeople.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPeople.FullRowSelect = True
        Me.tvPeople.HideSelection = False
        Me.tvPeople.ImageIndex = 0
        Me.tvPeople.ImageList = Me.ImageList1
        Me.tvPeople.Location = New System.Drawing.Point(0, 0)
        Me.tvPeople.Name = "tvPeople"
        Me.tvPeople.SelectedImageIndex = 0
        Me.tvPeople.ShowNodeToolTips = True
        Me.tvPeople.Size = New System.Drawing.Size(258, 360)
        Me.tvPeople.TabIndex = 2
        '
        'Tv_Context
        '
        Me.Tv_Context.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnModifyTv, Me.btnDeleteTv})
        Me.Tv_Context.Name = "DGW_ContextMenu"
        Me.Tv_Context.Size = New System.Drawing.Size(122, 48)
        '
        'btnModifyTv
        '
        Me.btnModifyTv.Image = My.Resources.Resources.Edit
        Me.btnModifyTv.Name = "btnModifyTv"
        Me.btnModifyTv.Size = New System.Drawing.Size(121, 22)
        Me.btnModifyTv.Text = "Modifica"
        '
        'btnDeleteTv
        '
        Me.btnDeleteTv.Image = My.Resources.Resources.trash__empty_
        Me.btnDeleteTv.Name = "btnDeleteTv"
        Me.btnDeleteTv.Size = New System.Drawing.Size(121, 22)
        Me.btnDeleteTv.Text = "Cestina"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'DGW
        '
        Me.DGW.AllowUserToAddRows = False
        Me.DGW.AllowUserToDeleteRows = False
        Me.DGW.AutoGenerateColumns = False
        Me.DGW.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGW.BackgroundColor = System.Drawing.Color.White
        Me.DGW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.ColumnImage, Me.DGW_EntityNameColumn, Me.EntityDescription, Me.DGW_SubEntityTypeColumn, Me.SubEntityDescriptionDataGridViewTextBoxColumn, Me.DGW_DocumentDateColumn, Me.DocumentNumber, Me.IdPeopleDataGridViewTextBoxColumn, Me.TotalIVADataGridViewTextBoxColumn})
        Me.DGW.ContextMenuStrip = Me.DGW_Context
        Me.DGW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DGW.DataSource = Me.BindingSource
        Me.DGW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGW.GridColor = System.Drawing.SystemColors.Control
        Me.DGW.Location = New System.Drawing.Point(0, 0)
        Me.DGW.Name = "DGW"
        Me.DGW.ReadOnly = True
        Me.DGW.RowHeadersVisible = False
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGW.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW.ShowCellErrors = False
        Me.DGW.ShowCellToolTips = False
        Me.DGW.ShowEditingIcon = False
        Me.DGW.ShowRowErrors = False
        Me.DGW.Size = New System.Drawing.Size(515, 338)
        Me.DGW.TabIndex = 4
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "Id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'ColumnImage
        '
        Me.ColumnImage.DataPropertyName = "Image"
        Me.ColumnImage.HeaderText = ""
        Me.ColumnImage.Name = "ColumnImage"
        Me.ColumnImage.ReadOnly = True
        Me.ColumnImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnImage.Width = 20
        '
        'DGW_EntityNameColumn
        '
        Me.DGW_EntityNameColumn.DataPropertyName = "EntityName"
        Me.DGW_EntityNameColumn.HeaderText = "EntityName"
        Me.DGW_EntityNameColumn.Name = "DGW_EntityNameColumn"
        Me.DGW_EntityNameColumn.ReadOnly = True
        Me.DGW_EntityNameColumn.Visible = False
        '
        'EntityDescription
        '
        Me.EntityDescription.DataPropertyName = "EntityDescription"
        Me.EntityDescription.HeaderText = "Origine"
        Me.EntityDescription.Name = "EntityDescription"
        Me.EntityDescription.ReadOnly = True
        '
        'DGW_SubEntityTypeColumn
        '
        Me.DGW_SubEntityTypeColumn.DataPropertyName = "SubEntityType"
        Me.DGW_SubEntityTypeColumn.HeaderText = "SubEntityType"
        Me.DGW_SubEntityTypeColumn.Name = "DGW_SubEntityTypeColumn"
        Me.DGW_SubEntityTypeColumn.ReadOnly = True
        Me.DGW_SubEntityTypeColumn.Visible = False
        '
        'SubEntityDescriptionDataGridViewTextBoxColumn
        '
        Me.SubEntityDescriptionDataGridViewTextBoxColumn.DataPropertyName = "SubEntityDescription"
        Me.SubEntityDescriptionDataGridViewTextBoxColumn.HeaderText = "Tipo"
        Me.SubEntityDescriptionDataGridViewTextBoxColumn.Name = "SubEntityDescriptionDataGridViewTextBoxColumn"
        Me.SubEntityDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DGW_DocumentDateColumn
        '
        Me.DGW_DocumentDateColumn.DataPropertyName = "DocumentDate"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DGW_DocumentDateColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGW_DocumentDateColumn.HeaderText = "Data"
        Me.DGW_DocumentDateColumn.Name = "DGW_DocumentDateColumn"
        Me.DGW_DocumentDateColumn.ReadOnly = True
        Me.DGW_DocumentDateColumn.Width = 70
        '
        'DocumentNumber
        '
        Me.DocumentNumber.DataPropertyName = "DocumentNumber"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DocumentNumber.DefaultCellStyle = DataGridViewCellStyle3
        Me.DocumentNumber.HeaderText = "Numero"
        Me.DocumentNumber.Name = "DocumentNumber"
        Me.DocumentNumber.ReadOnly = True
        '
        'IdPeopleDataGridViewTextBoxColumn
        '
        Me.IdPeopleDataGridViewTextBoxColumn.DataPropertyName = "IdPeople"
        Me.IdPeopleDataGridViewTextBoxColumn.HeaderText = "IdPeople"
        Me.IdPeopleDataGridViewTextBoxColumn.Name = "IdPeopleDataGridViewTextBoxColumn"
        Me.IdPeopleDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdPeopleDataGridViewTextBoxColumn.Visible = False
        '
        'TotalIVADataGridViewTextBoxColumn
        '
        Me.TotalIVADataGridViewTextBoxColumn.DataPropertyName = "TotalIVA"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0,00"
        Me.TotalIVADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.TotalIVADataGridViewTextBoxColumn.HeaderText = "Totale ivato €"
        Me.TotalIVADataGridViewTextBoxColumn.Name = "TotalIVADataGridViewTextBoxColumn"
        Me.TotalIVADataGridViewTextBoxColumn.ReadOnly = True
        '
        'DGW_Context
        '
        Me.DGW_Context.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdd, Me.btnModifyDGW, Me.btnDeleteDGW})
        Me.DGW_Context.Name = "DGW_ContextMenu"
        Me.DGW_Context.Size = New System.Drawing.Size(153, 92)
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.Add
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(152, 22)
        Me.btnAdd.Text = "Nuovo"
        '
        'btnModifyDGW
        '
        Me.btnModifyDGW.Image = My.Resources.Resources.Edit
        Me.btnModifyDGW.Name = "btnModifyDGW"
        Me.btnModifyDGW.Size = New System.Drawing.Size(152, 22)
        Me.btnModifyDGW.Text = "Modifica"
        '
        'btnDeleteDGW
        '
        Me.btnDeleteDGW.Image = My.Resources.Resources.trash__empty_
        Me.btnDeleteDGW.Name = "btnDeleteDGW"
        Me.btnDeleteDGW.Size = New System.Drawing.Size(152, 22)
        Me.btnDeleteDGW.Text = "Cestina"
        '
        'BindingSource
        '
        Me.BindingSource.DataMember = "Document"
        Me.BindingSource.DataSource = Me.Common
        '
        'Common
        '
        Me.Common.DataSetName = "Common"
        Me.Common.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackgroundImage = CType(resources.GetObject("StatusStrip1.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip1.ForeColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblRowCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 338)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(515, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblRowCount
        '
        Me.lblRowCount.Name = "lblRowCount"
        Me.lblRowCount.Size = New System.Drawing.Size(500, 17)
        Me.lblRowCount.Spring = True
        Me.lblRowCount.Text = "Trovati: 0"
        Me.lblRowCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'srcGrid
        '
        Me.srcGrid.BackColor = System.Drawing.Color.Transparent
        Me.srcGrid.BackgroundImage = CType(resources.GetObject("srcGrid.BackgroundImage"), System.Drawing.Image)
        Me.srcGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.srcGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.srcGrid.Location = New System.Drawing.Point(0, 0)
        Me.srcGrid.Name = "srcGrid"
        Me.srcGrid.Size = New System.Drawing.Size(777, 22)
        Me.srcGrid.TabIndex = 1
        '
        'frmRiepilog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(777, 449)
        Me.Controls.Add(Me.pnlRiepilog)
        Me.Controls.Add(Me.pnlTreeviewTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmRiepilog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRiepilog"
        Me.pnlTreeviewTop.ResumeLayout(False)
        Me.pnlTreeviewTop.PerformLayout()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRiepilog.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Tv_Context.ResumeLayout(False)
        CType(Me.DGW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DGW_Context.ResumeLayout(False)
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Common, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTreeviewTop As System.Windows.Forms.Panel
    Friend WithEvents cmbPeopleEntityName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlRiepilog As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvPeople As System.Windows.Forms.TreeView
    Friend WithEvents DGW As System.Windows.Forms.DataGridView
    Friend WithEvents Tv_Context As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnModifyTv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDeleteTv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Common As DocumentLibrary.Data.Common
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents DGW_Context As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnModifyDGW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDeleteDGW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbDocumentTypeDetails As System.Windows.Forms.ComboBox
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DGW_EntityNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntityDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGW_SubEntityTypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubEntityDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGW_DocumentDateColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DocumentNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdPeopleDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalIVADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents srcGrid As DataPLAN_SDK.Controls.SearchGrid.SearchGrid
    Friend WithEvents StatusStrip1 As DataPLAN_SDK.Controls.StatusStrip
    Friend WithEvents lblRowCount As System.Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
