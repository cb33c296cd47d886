<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanySetup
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvSetup = New System.Windows.Forms.DataGridView()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btclose = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.gSrNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDataType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gShortName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gSelect = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.gDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.dgvSetup)
        Me.Panel2.Location = New System.Drawing.Point(4, 71)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(973, 408)
        Me.Panel2.TabIndex = 58
        '
        'dgvSetup
        '
        Me.dgvSetup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gSrNo, Me.gDataType, Me.gShortName, Me.gDescription, Me.gSelect, Me.gDetails})
        Me.dgvSetup.Location = New System.Drawing.Point(3, 3)
        Me.dgvSetup.Name = "dgvSetup"
        Me.dgvSetup.Size = New System.Drawing.Size(962, 400)
        Me.dgvSetup.TabIndex = 0
        '
        'pnlButton
        '
        Me.pnlButton.BackColor = System.Drawing.Color.MediumPurple
        Me.pnlButton.Controls.Add(Me.btclose)
        Me.pnlButton.Controls.Add(Me.cmdSave)
        Me.pnlButton.Location = New System.Drawing.Point(837, 12)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(140, 53)
        Me.pnlButton.TabIndex = 59
        '
        'btclose
        '
        Me.btclose.BackColor = System.Drawing.Color.Red
        Me.btclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btclose.ForeColor = System.Drawing.Color.White
        Me.btclose.Location = New System.Drawing.Point(72, 7)
        Me.btclose.Name = "btclose"
        Me.btclose.Size = New System.Drawing.Size(62, 40)
        Me.btclose.TabIndex = 11
        Me.btclose.Text = "E&xit"
        Me.btclose.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(3, 6)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(63, 41)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'gSrNo
        '
        Me.gSrNo.HeaderText = "SrNo"
        Me.gSrNo.Name = "gSrNo"
        Me.gSrNo.ReadOnly = True
        Me.gSrNo.Width = 50
        '
        'gDataType
        '
        Me.gDataType.HeaderText = "DataType"
        Me.gDataType.Name = "gDataType"
        Me.gDataType.ReadOnly = True
        '
        'gShortName
        '
        Me.gShortName.HeaderText = "ShortName"
        Me.gShortName.Name = "gShortName"
        Me.gShortName.ReadOnly = True
        '
        'gDescription
        '
        Me.gDescription.HeaderText = "Description"
        Me.gDescription.Name = "gDescription"
        Me.gDescription.ReadOnly = True
        Me.gDescription.Width = 400
        '
        'gSelect
        '
        Me.gSelect.HeaderText = "Yes/No"
        Me.gSelect.Items.AddRange(New Object() {"Yes", "No"})
        Me.gSelect.Name = "gSelect"
        Me.gSelect.Width = 50
        '
        'gDetails
        '
        Me.gDetails.HeaderText = "Details"
        Me.gDetails.Name = "gDetails"
        Me.gDetails.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gDetails.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.gDetails.Width = 300
        '
        'frmCompanySetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(982, 491)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCompanySetup"
        Me.Text = "Company Setup"
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btclose As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents dgvSetup As System.Windows.Forms.DataGridView
    Friend WithEvents gSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDataType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gShortName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gSelect As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents gDetails As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
