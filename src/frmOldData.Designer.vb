<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOldData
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btclose = New System.Windows.Forms.Button()
        Me.cmdUpload = New System.Windows.Forms.Button()
        Me.cboSoft = New System.Windows.Forms.ComboBox()
        Me.chkProductMaster = New System.Windows.Forms.CheckBox()
        Me.chkPI = New System.Windows.Forms.CheckBox()
        Me.chkPD = New System.Windows.Forms.CheckBox()
        Me.chkTP = New System.Windows.Forms.CheckBox()
        Me.chkOS = New System.Windows.Forms.CheckBox()
        Me.chkSI = New System.Windows.Forms.CheckBox()
        Me.chkSD = New System.Windows.Forms.CheckBox()
        Me.chkRemoveProduct = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btclose
        '
        Me.btclose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btclose.Location = New System.Drawing.Point(438, 283)
        Me.btclose.Name = "btclose"
        Me.btclose.Size = New System.Drawing.Size(61, 44)
        Me.btclose.TabIndex = 5
        Me.btclose.Text = "E&xit"
        Me.btclose.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btclose.UseVisualStyleBackColor = True
        '
        'cmdUpload
        '
        Me.cmdUpload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpload.Location = New System.Drawing.Point(371, 282)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Size = New System.Drawing.Size(61, 45)
        Me.cmdUpload.TabIndex = 4
        Me.cmdUpload.Text = "&Upload"
        Me.cmdUpload.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdUpload.UseVisualStyleBackColor = True
        '
        'cboSoft
        '
        Me.cboSoft.FormattingEnabled = True
        Me.cboSoft.Items.AddRange(New Object() {"Garment", "SuperMarket"})
        Me.cboSoft.Location = New System.Drawing.Point(371, 255)
        Me.cboSoft.Name = "cboSoft"
        Me.cboSoft.Size = New System.Drawing.Size(128, 21)
        Me.cboSoft.TabIndex = 6
        '
        'chkProductMaster
        '
        Me.chkProductMaster.AutoSize = True
        Me.chkProductMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProductMaster.ForeColor = System.Drawing.Color.Black
        Me.chkProductMaster.Location = New System.Drawing.Point(12, 222)
        Me.chkProductMaster.Name = "chkProductMaster"
        Me.chkProductMaster.Size = New System.Drawing.Size(132, 24)
        Me.chkProductMaster.TabIndex = 7
        Me.chkProductMaster.Text = "ProductMaster"
        Me.chkProductMaster.UseVisualStyleBackColor = True
        '
        'chkPI
        '
        Me.chkPI.AutoSize = True
        Me.chkPI.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPI.ForeColor = System.Drawing.Color.Black
        Me.chkPI.Location = New System.Drawing.Point(12, 12)
        Me.chkPI.Name = "chkPI"
        Me.chkPI.Size = New System.Drawing.Size(180, 24)
        Me.chkPI.TabIndex = 8
        Me.chkPI.Text = "Purchase Information"
        Me.chkPI.UseVisualStyleBackColor = True
        '
        'chkPD
        '
        Me.chkPD.AutoSize = True
        Me.chkPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPD.ForeColor = System.Drawing.Color.Black
        Me.chkPD.Location = New System.Drawing.Point(12, 42)
        Me.chkPD.Name = "chkPD"
        Me.chkPD.Size = New System.Drawing.Size(148, 24)
        Me.chkPD.TabIndex = 9
        Me.chkPD.Text = "Purchase Details"
        Me.chkPD.UseVisualStyleBackColor = True
        '
        'chkTP
        '
        Me.chkTP.AutoSize = True
        Me.chkTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTP.ForeColor = System.Drawing.Color.Black
        Me.chkTP.Location = New System.Drawing.Point(12, 72)
        Me.chkTP.Name = "chkTP"
        Me.chkTP.Size = New System.Drawing.Size(260, 24)
        Me.chkTP.TabIndex = 10
        Me.chkTP.Text = "Transaction Number to Purchase"
        Me.chkTP.UseVisualStyleBackColor = True
        '
        'chkOS
        '
        Me.chkOS.AutoSize = True
        Me.chkOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOS.ForeColor = System.Drawing.Color.Black
        Me.chkOS.Location = New System.Drawing.Point(12, 102)
        Me.chkOS.Name = "chkOS"
        Me.chkOS.Size = New System.Drawing.Size(115, 24)
        Me.chkOS.TabIndex = 11
        Me.chkOS.Text = "Outstanding"
        Me.chkOS.UseVisualStyleBackColor = True
        '
        'chkSI
        '
        Me.chkSI.AutoSize = True
        Me.chkSI.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSI.ForeColor = System.Drawing.Color.Black
        Me.chkSI.Location = New System.Drawing.Point(12, 132)
        Me.chkSI.Name = "chkSI"
        Me.chkSI.Size = New System.Drawing.Size(153, 24)
        Me.chkSI.TabIndex = 12
        Me.chkSI.Text = "Sales Information"
        Me.chkSI.UseVisualStyleBackColor = True
        '
        'chkSD
        '
        Me.chkSD.AutoSize = True
        Me.chkSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSD.ForeColor = System.Drawing.Color.Black
        Me.chkSD.Location = New System.Drawing.Point(12, 162)
        Me.chkSD.Name = "chkSD"
        Me.chkSD.Size = New System.Drawing.Size(121, 24)
        Me.chkSD.TabIndex = 13
        Me.chkSD.Text = "Sales Details"
        Me.chkSD.UseVisualStyleBackColor = True
        '
        'chkRemoveProduct
        '
        Me.chkRemoveProduct.AutoSize = True
        Me.chkRemoveProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemoveProduct.ForeColor = System.Drawing.Color.Black
        Me.chkRemoveProduct.Location = New System.Drawing.Point(12, 192)
        Me.chkRemoveProduct.Name = "chkRemoveProduct"
        Me.chkRemoveProduct.Size = New System.Drawing.Size(237, 24)
        Me.chkRemoveProduct.TabIndex = 14
        Me.chkRemoveProduct.Text = "Removing Duplicate Products"
        Me.chkRemoveProduct.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(83, 283)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 23)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "update JobNo StockSerialNo"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(83, 304)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(166, 23)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "update JobSrNo StockSerialNo"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmOldData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(511, 339)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkRemoveProduct)
        Me.Controls.Add(Me.chkSD)
        Me.Controls.Add(Me.chkSI)
        Me.Controls.Add(Me.chkOS)
        Me.Controls.Add(Me.chkTP)
        Me.Controls.Add(Me.chkPD)
        Me.Controls.Add(Me.chkPI)
        Me.Controls.Add(Me.chkProductMaster)
        Me.Controls.Add(Me.cboSoft)
        Me.Controls.Add(Me.btclose)
        Me.Controls.Add(Me.cmdUpload)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOldData"
        Me.Text = "OldData"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btclose As System.Windows.Forms.Button
    Friend WithEvents cmdUpload As System.Windows.Forms.Button
    Friend WithEvents cboSoft As System.Windows.Forms.ComboBox
    Friend WithEvents chkProductMaster As System.Windows.Forms.CheckBox
    Friend WithEvents chkPI As System.Windows.Forms.CheckBox
    Friend WithEvents chkPD As System.Windows.Forms.CheckBox
    Friend WithEvents chkTP As System.Windows.Forms.CheckBox
    Friend WithEvents chkOS As System.Windows.Forms.CheckBox
    Friend WithEvents chkSI As System.Windows.Forms.CheckBox
    Friend WithEvents chkSD As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoveProduct As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
