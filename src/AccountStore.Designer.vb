<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountStore
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.AccountStoreDataSet = New BounceDetector.AccountStoreDataSet
        Me.Table1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Table1TableAdapter = New BounceDetector.AccountStoreDataSetTableAdapters.Table1TableAdapter
        Me.Column1 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.AccNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AccPassDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PopserverDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PopportDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EnableSSLDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Custom1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Custom2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Custom3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupPanel1.SuspendLayout()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountStoreDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.ReflectionLabel1)
        Me.GroupPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(598, 100)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabIndex = 0
        '
        'ReflectionLabel1
        '
        Me.ReflectionLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ReflectionLabel1.Location = New System.Drawing.Point(0, 0)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(160, 94)
        Me.ReflectionLabel1.TabIndex = 0
        Me.ReflectionLabel1.Text = "<b><font size=""+6""><i>Account</i><font color=""#B02B2C""> Store</font></font></b>"
        '
        'LabelX1
        '
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX1.Location = New System.Drawing.Point(160, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(432, 94)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "This window contains all your account you added for scraping. You can click the <" & _
            "b>Add This</b> link to add the account for extraction task."
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AllowUserToDeleteRows = False
        Me.DataGridViewX1.AutoGenerateColumns = False
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.AccNameDataGridViewTextBoxColumn, Me.AccPassDataGridViewTextBoxColumn, Me.PopserverDataGridViewTextBoxColumn, Me.PopportDataGridViewTextBoxColumn, Me.EnableSSLDataGridViewTextBoxColumn, Me.Custom1DataGridViewTextBoxColumn, Me.Custom2DataGridViewTextBoxColumn, Me.Custom3DataGridViewTextBoxColumn})
        Me.DataGridViewX1.DataSource = Me.Table1BindingSource
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(0, 100)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.ReadOnly = True
        Me.DataGridViewX1.Size = New System.Drawing.Size(598, 208)
        Me.DataGridViewX1.TabIndex = 1
        '
        'AccountStoreDataSet
        '
        Me.AccountStoreDataSet.DataSetName = "AccountStoreDataSet"
        Me.AccountStoreDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Table1BindingSource
        '
        Me.Table1BindingSource.DataMember = "Table1"
        Me.Table1BindingSource.DataSource = Me.AccountStoreDataSet
        '
        'Table1TableAdapter
        '
        Me.Table1TableAdapter.ClearBeforeFill = True
        '
        'Column1
        '
        DataGridViewCellStyle3.NullValue = "Add This"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "Command"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 70
        '
        'AccNameDataGridViewTextBoxColumn
        '
        Me.AccNameDataGridViewTextBoxColumn.DataPropertyName = "AccName"
        Me.AccNameDataGridViewTextBoxColumn.HeaderText = "Account Name"
        Me.AccNameDataGridViewTextBoxColumn.Name = "AccNameDataGridViewTextBoxColumn"
        Me.AccNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.AccNameDataGridViewTextBoxColumn.Width = 150
        '
        'AccPassDataGridViewTextBoxColumn
        '
        Me.AccPassDataGridViewTextBoxColumn.DataPropertyName = "AccPass"
        Me.AccPassDataGridViewTextBoxColumn.HeaderText = "Password"
        Me.AccPassDataGridViewTextBoxColumn.Name = "AccPassDataGridViewTextBoxColumn"
        Me.AccPassDataGridViewTextBoxColumn.ReadOnly = True
        Me.AccPassDataGridViewTextBoxColumn.Width = 60
        '
        'PopserverDataGridViewTextBoxColumn
        '
        Me.PopserverDataGridViewTextBoxColumn.DataPropertyName = "Popserver"
        Me.PopserverDataGridViewTextBoxColumn.HeaderText = "POP Server"
        Me.PopserverDataGridViewTextBoxColumn.Name = "PopserverDataGridViewTextBoxColumn"
        Me.PopserverDataGridViewTextBoxColumn.ReadOnly = True
        Me.PopserverDataGridViewTextBoxColumn.Width = 120
        '
        'PopportDataGridViewTextBoxColumn
        '
        Me.PopportDataGridViewTextBoxColumn.DataPropertyName = "Popport"
        Me.PopportDataGridViewTextBoxColumn.HeaderText = "POP Port"
        Me.PopportDataGridViewTextBoxColumn.Name = "PopportDataGridViewTextBoxColumn"
        Me.PopportDataGridViewTextBoxColumn.ReadOnly = True
        Me.PopportDataGridViewTextBoxColumn.Width = 60
        '
        'EnableSSLDataGridViewTextBoxColumn
        '
        Me.EnableSSLDataGridViewTextBoxColumn.DataPropertyName = "EnableSSL"
        Me.EnableSSLDataGridViewTextBoxColumn.HeaderText = "Enable SSL"
        Me.EnableSSLDataGridViewTextBoxColumn.Name = "EnableSSLDataGridViewTextBoxColumn"
        Me.EnableSSLDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Custom1DataGridViewTextBoxColumn
        '
        Me.Custom1DataGridViewTextBoxColumn.DataPropertyName = "Custom1"
        Me.Custom1DataGridViewTextBoxColumn.HeaderText = "Custom1"
        Me.Custom1DataGridViewTextBoxColumn.Name = "Custom1DataGridViewTextBoxColumn"
        Me.Custom1DataGridViewTextBoxColumn.ReadOnly = True
        Me.Custom1DataGridViewTextBoxColumn.Visible = False
        '
        'Custom2DataGridViewTextBoxColumn
        '
        Me.Custom2DataGridViewTextBoxColumn.DataPropertyName = "Custom2"
        Me.Custom2DataGridViewTextBoxColumn.HeaderText = "Custom2"
        Me.Custom2DataGridViewTextBoxColumn.Name = "Custom2DataGridViewTextBoxColumn"
        Me.Custom2DataGridViewTextBoxColumn.ReadOnly = True
        Me.Custom2DataGridViewTextBoxColumn.Visible = False
        '
        'Custom3DataGridViewTextBoxColumn
        '
        Me.Custom3DataGridViewTextBoxColumn.DataPropertyName = "Custom3"
        Me.Custom3DataGridViewTextBoxColumn.HeaderText = "Custom3"
        Me.Custom3DataGridViewTextBoxColumn.Name = "Custom3DataGridViewTextBoxColumn"
        Me.Custom3DataGridViewTextBoxColumn.ReadOnly = True
        Me.Custom3DataGridViewTextBoxColumn.Visible = False
        '
        'AccountStore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 308)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AccountStore"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Extract Any Mail: Account Store"
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountStoreDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents AccountStoreDataSet As BounceDetector.AccountStoreDataSet
    Friend WithEvents Table1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Table1TableAdapter As BounceDetector.AccountStoreDataSetTableAdapters.Table1TableAdapter
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents AccNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccPassDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PopserverDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PopportDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnableSSLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Custom1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Custom2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Custom3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
