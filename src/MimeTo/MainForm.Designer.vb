Namespace MimeTo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModuleTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.DetailGrid = New System.Windows.Forms.DataGridView()
        Me.OffsetColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FieldColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeaningColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ModuleTypeComboBox
        '
        Me.ModuleTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModuleTypeComboBox.Items.AddRange(New Object() {"SFP", "SFP+", "XFP", "QSFP"})
        Me.ModuleTypeComboBox.Location = New System.Drawing.Point(12, 31)
        Me.ModuleTypeComboBox.Name = "ModuleTypeComboBox"
        Me.ModuleTypeComboBox.Size = New System.Drawing.Size(121, 21)
        Me.ModuleTypeComboBox.TabIndex = 1
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.AllowUserToDeleteRows = False
        Me.DetailGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OffsetColumn, Me.ValueColumn, Me.FieldColumn, Me.MeaningColumn})
        Me.DetailGrid.Location = New System.Drawing.Point(12, 58)
        Me.DetailGrid.Name = "DetailGrid"
        Me.DetailGrid.RowHeadersVisible = False
        Me.DetailGrid.Size = New System.Drawing.Size(760, 491)
        Me.DetailGrid.TabIndex = 2
        '
        'OffsetColumn
        '
        Me.OffsetColumn.HeaderText = "Offset"
        Me.OffsetColumn.Name = "OffsetColumn"
        Me.OffsetColumn.ReadOnly = True
        Me.OffsetColumn.Width = 50
        '
        'ValueColumn
        '
        Me.ValueColumn.HeaderText = "Value"
        Me.ValueColumn.Name = "ValueColumn"
        Me.ValueColumn.Width = 50
        '
        'FieldColumn
        '
        Me.FieldColumn.HeaderText = "Field"
        Me.FieldColumn.Name = "FieldColumn"
        Me.FieldColumn.ReadOnly = True
        Me.FieldColumn.Width = 160
        '
        'MeaningColumn
        '
        Me.MeaningColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MeaningColumn.HeaderText = "Meaning"
        Me.MeaningColumn.Name = "MeaningColumn"
        Me.MeaningColumn.ReadOnly = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.DetailGrid)
        Me.Controls.Add(Me.ModuleTypeComboBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.Text = "MimeTo"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModuleTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DetailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents OffsetColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FieldColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeaningColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
