<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class vbConcreteSteel
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(vbConcreteSteel))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtn_01 = New System.Windows.Forms.TextBox()
        Me.txtFi_01 = New System.Windows.Forms.TextBox()
        Me.txtAs_01 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAs_02 = New System.Windows.Forms.TextBox()
        Me.txtFi_02 = New System.Windows.Forms.TextBox()
        Me.txtn_02 = New System.Windows.Forms.TextBox()
        Me.txtAs_03 = New System.Windows.Forms.TextBox()
        Me.txtFi_03 = New System.Windows.Forms.TextBox()
        Me.txtn_03 = New System.Windows.Forms.TextBox()
        Me.txtAs_04 = New System.Windows.Forms.TextBox()
        Me.txtFi_04 = New System.Windows.Forms.TextBox()
        Me.txtn_04 = New System.Windows.Forms.TextBox()
        Me.txtSum = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "n°"
        '
        'txtn_01
        '
        Me.txtn_01.AccessibleDescription = ""
        Me.txtn_01.AccessibleName = ""
        Me.txtn_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtn_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtn_01.ForeColor = System.Drawing.Color.Blue
        Me.txtn_01.Location = New System.Drawing.Point(6, 32)
        Me.txtn_01.Name = "txtn_01"
        Me.txtn_01.Size = New System.Drawing.Size(46, 20)
        Me.txtn_01.TabIndex = 1
        Me.txtn_01.Tag = "test"
        '
        'txtFi_01
        '
        Me.txtFi_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFi_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFi_01.ForeColor = System.Drawing.Color.Blue
        Me.txtFi_01.Location = New System.Drawing.Point(51, 32)
        Me.txtFi_01.Name = "txtFi_01"
        Me.txtFi_01.Size = New System.Drawing.Size(51, 20)
        Me.txtFi_01.TabIndex = 2
        '
        'txtAs_01
        '
        Me.txtAs_01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAs_01.Location = New System.Drawing.Point(101, 32)
        Me.txtAs_01.Name = "txtAs_01"
        Me.txtAs_01.Size = New System.Drawing.Size(113, 20)
        Me.txtAs_01.TabIndex = 20
        Me.txtAs_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(52, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Ø [mm]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(104, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "As [cm2]"
        '
        'txtAs_02
        '
        Me.txtAs_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAs_02.Location = New System.Drawing.Point(101, 51)
        Me.txtAs_02.Name = "txtAs_02"
        Me.txtAs_02.Size = New System.Drawing.Size(113, 20)
        Me.txtAs_02.TabIndex = 21
        Me.txtAs_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFi_02
        '
        Me.txtFi_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFi_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFi_02.ForeColor = System.Drawing.Color.Blue
        Me.txtFi_02.Location = New System.Drawing.Point(51, 51)
        Me.txtFi_02.Name = "txtFi_02"
        Me.txtFi_02.Size = New System.Drawing.Size(51, 20)
        Me.txtFi_02.TabIndex = 4
        '
        'txtn_02
        '
        Me.txtn_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtn_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtn_02.ForeColor = System.Drawing.Color.Blue
        Me.txtn_02.Location = New System.Drawing.Point(6, 51)
        Me.txtn_02.Name = "txtn_02"
        Me.txtn_02.Size = New System.Drawing.Size(46, 20)
        Me.txtn_02.TabIndex = 3
        '
        'txtAs_03
        '
        Me.txtAs_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAs_03.Location = New System.Drawing.Point(101, 70)
        Me.txtAs_03.Name = "txtAs_03"
        Me.txtAs_03.Size = New System.Drawing.Size(113, 20)
        Me.txtAs_03.TabIndex = 22
        Me.txtAs_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFi_03
        '
        Me.txtFi_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFi_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFi_03.ForeColor = System.Drawing.Color.Blue
        Me.txtFi_03.Location = New System.Drawing.Point(51, 70)
        Me.txtFi_03.Name = "txtFi_03"
        Me.txtFi_03.Size = New System.Drawing.Size(51, 20)
        Me.txtFi_03.TabIndex = 6
        '
        'txtn_03
        '
        Me.txtn_03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtn_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtn_03.ForeColor = System.Drawing.Color.Blue
        Me.txtn_03.Location = New System.Drawing.Point(6, 70)
        Me.txtn_03.Name = "txtn_03"
        Me.txtn_03.Size = New System.Drawing.Size(46, 20)
        Me.txtn_03.TabIndex = 5
        '
        'txtAs_04
        '
        Me.txtAs_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAs_04.Location = New System.Drawing.Point(101, 89)
        Me.txtAs_04.Name = "txtAs_04"
        Me.txtAs_04.Size = New System.Drawing.Size(113, 20)
        Me.txtAs_04.TabIndex = 23
        Me.txtAs_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFi_04
        '
        Me.txtFi_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFi_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFi_04.ForeColor = System.Drawing.Color.Blue
        Me.txtFi_04.Location = New System.Drawing.Point(51, 89)
        Me.txtFi_04.Name = "txtFi_04"
        Me.txtFi_04.Size = New System.Drawing.Size(51, 20)
        Me.txtFi_04.TabIndex = 8
        '
        'txtn_04
        '
        Me.txtn_04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtn_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtn_04.ForeColor = System.Drawing.Color.Blue
        Me.txtn_04.Location = New System.Drawing.Point(6, 89)
        Me.txtn_04.Name = "txtn_04"
        Me.txtn_04.Size = New System.Drawing.Size(46, 20)
        Me.txtn_04.TabIndex = 7
        '
        'txtSum
        '
        Me.txtSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSum.Location = New System.Drawing.Point(101, 108)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.Size = New System.Drawing.Size(113, 20)
        Me.txtSum.TabIndex = 9
        Me.txtSum.Tag = ""
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(51, 108)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(51, 20)
        Me.TextBox2.TabIndex = 15
        Me.TextBox2.Text = "tot"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSum)
        Me.GroupBox1.Controls.Add(Me.txtn_01)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.txtFi_01)
        Me.GroupBox1.Controls.Add(Me.txtAs_04)
        Me.GroupBox1.Controls.Add(Me.txtAs_01)
        Me.GroupBox1.Controls.Add(Me.txtFi_04)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtn_04)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtAs_03)
        Me.GroupBox1.Controls.Add(Me.txtn_02)
        Me.GroupBox1.Controls.Add(Me.txtFi_03)
        Me.GroupBox1.Controls.Add(Me.txtFi_02)
        Me.GroupBox1.Controls.Add(Me.txtn_03)
        Me.GroupBox1.Controls.Add(Me.txtAs_02)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 140)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(244, 24)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'vbConcreteSteel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 168)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(260, 206)
        Me.MinimumSize = New System.Drawing.Size(260, 206)
        Me.Name = "vbConcreteSteel"
        Me.Text = "Concrete Steel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtn_01 As System.Windows.Forms.TextBox
    Friend WithEvents txtFi_01 As System.Windows.Forms.TextBox
    Friend WithEvents txtAs_01 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAs_02 As System.Windows.Forms.TextBox
    Friend WithEvents txtFi_02 As System.Windows.Forms.TextBox
    Friend WithEvents txtn_02 As System.Windows.Forms.TextBox
    Friend WithEvents txtAs_03 As System.Windows.Forms.TextBox
    Friend WithEvents txtFi_03 As System.Windows.Forms.TextBox
    Friend WithEvents txtn_03 As System.Windows.Forms.TextBox
    Friend WithEvents txtAs_04 As System.Windows.Forms.TextBox
    Friend WithEvents txtFi_04 As System.Windows.Forms.TextBox
    Friend WithEvents txtn_04 As System.Windows.Forms.TextBox
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
