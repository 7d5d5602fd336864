Namespace Forms.Group
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocumentGroupDetails
    Inherits DataPLAN_SDK.Forms.frmBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocumentGroupDetails))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnOK = New DataPLAN_SDK.Controls.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbEntityName = New xPlanToolkit.Windows.Form.ComboBox()
        Me.cmbSubEntityType = New xPlanToolkit.Windows.Form.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DGW = New System.Windows.Forms.DataGridView()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.IdGroupDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntityNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntityDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubEntityType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubEntityDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tsMain = New DataPLAN_SDK.Controls.ToolStrip()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1.SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.DGW,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BindingSource,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tsMain.SuspendLayout
        Me.SuspendLayout
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(40, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Entità:"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"),System.Drawing.Image)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Image = My.Resources.Resources.Add
        Me.btnOK.Location = New System.Drawing.Point(255, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(129, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&Aggiungi documento"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOK.UseVisualStyleBackColor = true
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbEntityName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbSubEntityType, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 162)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(396, 53)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(12, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Documento:"
        '
        'cmbEntityName
        '
        Me.cmbEntityName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbEntityName.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.cmbEntityName.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.cmbEntityName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEntityName.FormattingEnabled = true
        Me.cmbEntityName.Location = New System.Drawing.Point(83, 3)
        Me.cmbEntityName.Name = "cmbEntityName"
        Me.cmbEntityName.Size = New System.Drawing.Size(301, 21)
        Me.cmbEntityName.TabIndex = 3
        '
        'cmbSubEntityType
        '
        Me.cmbSubEntityType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbSubEntityType.BackColor_OnEnter = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(249,Byte),Integer), CType(CType(159,Byte),Integer))
        Me.cmbSubEntityType.BackColor_OnLeave = System.Drawing.SystemColors.Window
        Me.cmbSubEntityType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubEntityType.FormattingEnabled = true
        Me.cmbSubEntityType.Location = New System.Drawing.Point(83, 29)
        Me.cmbSubEntityType.Name = "cmbSubEntityType"
        Me.cmbSubEntityType.Size = New System.Drawing.Size(197, 21)
        Me.cmbSubEntityType.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 215)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(396, 30)
        Me.Panel1.TabIndex = 8
        '
        'DGW
        '
        Me.DGW.AllowUserToAddRows = false
        Me.DGW.AllowUserToDeleteRows = false
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DGW.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGW.AutoGenerateColumns = false
        Me.DGW.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGW.BackgroundColor = System.Drawing.Color.White
        Me.DGW.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGW.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.ColumnImage, Me.IdGroupDataGridViewTextBoxColumn, Me.EntityNameDataGridViewTextBoxColumn, Me.EntityDescriptionDataGridViewTextBoxColumn, Me.SubEntityType, Me.SubEntityDescription})
        Me.DGW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DGW.DataSource = Me.BindingSource
        Me.DGW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGW.GridColor = System.Drawing.SystemColors.Control
        Me.DGW.Location = New System.Drawing.Point(0, 25)
        Me.DGW.MultiSelect = false
        Me.DGW.Name = "DGW"
        Me.DGW.ReadOnly = true
        Me.DGW.RowHeadersVisible = false
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGW.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGW.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGW.ShowCellErrors = false
        Me.DGW.ShowCellToolTips = false
        Me.DGW.ShowEditingIcon = false
        Me.DGW.ShowRowErrors = false
        Me.DGW.Size = New System.Drawing.Size(396, 137)
        Me.DGW.TabIndex = 9
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "Id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "Id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = true
        Me.IdDataGridViewTextBoxColumn.Visible = false
        '
        'ColumnImage
        '
        Me.ColumnImage.HeaderText = ""
        Me.ColumnImage.Image = My.Resources.Resources.Document
        Me.ColumnImage.Name = "ColumnImage"
        Me.ColumnImage.ReadOnly = true
        Me.ColumnImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnImage.Width = 20
        '
        'IdGroupDataGridViewTextBoxColumn
        '
        Me.IdGroupDataGridViewTextBoxColumn.DataPropertyName = "IdGroup"
        Me.IdGroupDataGridViewTextBoxColumn.HeaderText = "IdGroup"
        Me.IdGroupDataGridViewTextBoxColumn.Name = "IdGroupDataGridViewTextBoxColumn"
        Me.IdGroupDataGridViewTextBoxColumn.ReadOnly = true
        Me.IdGroupDataGridViewTextBoxColumn.Visible = false
        '
        'EntityNameDataGridViewTextBoxColumn
        '
        Me.EntityNameDataGridViewTextBoxColumn.DataPropertyName = "EntityName"
        Me.EntityNameDataGridViewTextBoxColumn.HeaderText = "EntityName"
        Me.EntityNameDataGridViewTextBoxColumn.Name = "EntityNameDataGridViewTextBoxColumn"
        Me.EntityNameDataGridViewTextBoxColumn.ReadOnly = true
        Me.EntityNameDataGridViewTextBoxColumn.Visible = false
        Me.EntityNameDataGridViewTextBoxColumn.Width = 150
        '
        'EntityDescriptionDataGridViewTextBoxColumn
        '
        Me.EntityDescriptionDataGridViewTextBoxColumn.DataPropertyName = "EntityDescription"
        Me.EntityDescriptionDataGridViewTextBoxColumn.HeaderText = "Entità"
        Me.EntityDescriptionDataGridViewTextBoxColumn.Name = "EntityDescriptionDataGridViewTextBoxColumn"
        Me.EntityDescriptionDataGridViewTextBoxColumn.ReadOnly = true
        Me.EntityDescriptionDataGridViewTextBoxColumn.Width = 200
        '
        'SubEntityType
        '
        Me.SubEntityType.DataPropertyName = "SubEntityType"
        Me.SubEntityType.HeaderText = "SubEntityType"
        Me.SubEntityType.Name = "SubEntityType"
        Me.SubEntityType.ReadOnly = true
        Me.SubEntityType.Visible = false
        '
        'SubEntityDescription
        '
        Me.SubEntityDescription.DataPropertyName = "SubEntityDescription"
        Me.SubEntityDescription.HeaderText = "Documento"
        Me.SubEntityDescription.Name = "SubEntityDescription"
        Me.SubEntityDescription.ReadOnly = true
        Me.SubEntityDescription.Width = 150
        '
        'BindingSource
        '
        Me.BindingSource.DataMember = "Document_Group_Details"
        Me.BindingSource.DataSource = GetType(DocumentLibrary.Data.Common)
        '
        'tsMain
        '
        Me.tsMain.BackgroundImage = CType(resources.GetObject("tsMain.BackgroundImage"),System.Drawing.Image)
        Me.tsMain.ForeColor = System.Drawing.Color.White
        Me.tsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDelete})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(396, 25)
        Me.tsMain.TabIndex = 10
        Me.tsMain.Text = "ToolStrip1"
        '
        'btnDelete
        '
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Image = My.Resources.Resources.delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.ToolTipText = "Elimina una riga"
        '
        'frmDocumentGroupDetails
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(396, 245)
        Me.Controls.Add(Me.DGW)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmDocumentGroupDetails"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Permessi utente"
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.Panel1.ResumeLayout(false)
        CType(Me.DGW,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BindingSource,System.ComponentModel.ISupportInitialize).EndInit
        Me.tsMain.ResumeLayout(false)
        Me.tsMain.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As DataPLAN_SDK.Controls.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DGW As System.Windows.Forms.DataGridView
    Friend WithEvents cmbEntityName As xPlanToolkit.Windows.Form.ComboBox
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IdUserDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdPermitionTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PermitionTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSubEntityType As xPlanToolkit.Windows.Form.ComboBox
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IdGroupDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntityNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntityDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubEntityType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubEntityDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsMain As DataPLAN_SDK.Controls.ToolStrip
End Class
End Namespace
