<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ICItemCtrl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ICItemCtrl))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.cmdNew = New System.Windows.Forms.ToolStripButton
        Me.cmdEdt = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdSav = New System.Windows.Forms.ToolStripButton
        Me.cmdRev = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdPrev = New System.Windows.Forms.ToolStripButton
        Me.cmdNext = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdExt = New System.Windows.Forms.ToolStripButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GridFind = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Find_Now = New System.Windows.Forms.Button
        Me.FindStr = New System.Windows.Forms.TextBox
        Me.Cntr = New System.Windows.Forms.Panel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage0 = New System.Windows.Forms.TabPage
        Me.optAssets = New System.Windows.Forms.RadioButton
        Me.h_servcode = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.servcode = New System.Windows.Forms.TextBox
        Me.optServices = New System.Windows.Forms.RadioButton
        Me.optItems = New System.Windows.Forms.RadioButton
        Me.h_opnstkdr = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.opnstkdr = New System.Windows.Forms.TextBox
        Me.h_conscode = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.conscode = New System.Windows.Forms.TextBox
        Me.h_salecode = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.salecode = New System.Windows.Forms.TextBox
        Me.h_purccode = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.purccode = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.cancuser = New System.Windows.Forms.TextBox
        Me.cancdttm = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.updtuser = New System.Windows.Forms.TextBox
        Me.updtdttm = New System.Windows.Forms.TextBox
        Me.entruser = New System.Windows.Forms.TextBox
        Me.entrdttm = New System.Windows.Forms.TextBox
        Me.Inactive = New System.Windows.Forms.CheckBox
        Me.inactuser = New System.Windows.Forms.TextBox
        Me.inactdttm = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.islocked = New System.Windows.Forms.Label
        Me.isCancel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ctrldesc = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ctrlcode = New System.Windows.Forms.TextBox
        Me.ToolStrip.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.GridFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Cntr.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdEdt, Me.ToolStripSeparator1, Me.cmdSav, Me.cmdRev, Me.ToolStripSeparator2, Me.cmdPrev, Me.cmdNext, Me.ToolStripSeparator4, Me.cmdExt})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip.Size = New System.Drawing.Size(1236, 48)
        Me.ToolStrip.TabIndex = 143
        Me.ToolStrip.TabStop = True
        Me.ToolStrip.Text = "ToolStrip"
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(51, 45)
        Me.cmdNew.Tag = "F01-08"
        Me.cmdNew.Text = "&New"
        Me.cmdNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdEdt
        '
        Me.cmdEdt.Image = CType(resources.GetObject("cmdEdt.Image"), System.Drawing.Image)
        Me.cmdEdt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdt.Name = "cmdEdt"
        Me.cmdEdt.Size = New System.Drawing.Size(46, 45)
        Me.cmdEdt.Text = "&Edit"
        Me.cmdEdt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 48)
        '
        'cmdSav
        '
        Me.cmdSav.Image = CType(resources.GetObject("cmdSav.Image"), System.Drawing.Image)
        Me.cmdSav.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdSav.Name = "cmdSav"
        Me.cmdSav.Size = New System.Drawing.Size(53, 45)
        Me.cmdSav.Tag = "F01-04"
        Me.cmdSav.Text = "&Save"
        Me.cmdSav.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdRev
        '
        Me.cmdRev.Image = CType(resources.GetObject("cmdRev.Image"), System.Drawing.Image)
        Me.cmdRev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRev.Name = "cmdRev"
        Me.cmdRev.Size = New System.Drawing.Size(60, 45)
        Me.cmdRev.Tag = "F01-06"
        Me.cmdRev.Text = "&Undo"
        Me.cmdRev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 48)
        '
        'cmdPrev
        '
        Me.cmdPrev.Image = CType(resources.GetObject("cmdPrev.Image"), System.Drawing.Image)
        Me.cmdPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(83, 45)
        Me.cmdPrev.Text = "P&revious"
        Me.cmdPrev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdNext
        '
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(52, 45)
        Me.cmdNext.Text = "Nex&t"
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 48)
        '
        'cmdExt
        '
        Me.cmdExt.Image = CType(resources.GetObject("cmdExt.Image"), System.Drawing.Image)
        Me.cmdExt.ImageTransparentColor = System.Drawing.Color.Black
        Me.cmdExt.Name = "cmdExt"
        Me.cmdExt.Size = New System.Drawing.Size(59, 45)
        Me.cmdExt.Tag = "F01-03"
        Me.cmdExt.Text = "&Close"
        Me.cmdExt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lavender
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.GridFind)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(546, 618)
        Me.Panel2.TabIndex = 144
        '
        'GridFind
        '
        Me.GridFind.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridFind.Location = New System.Drawing.Point(0, 0)
        Me.GridFind.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridFind.Name = "GridFind"
        Me.GridFind.Size = New System.Drawing.Size(542, 534)
        Me.GridFind.TabIndex = 147
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Lavender
        Me.Panel1.Controls.Add(Me.Find_Now)
        Me.Panel1.Controls.Add(Me.FindStr)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 534)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 80)
        Me.Panel1.TabIndex = 146
        '
        'Find_Now
        '
        Me.Find_Now.Location = New System.Drawing.Point(432, 12)
        Me.Find_Now.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Find_Now.Name = "Find_Now"
        Me.Find_Now.Size = New System.Drawing.Size(96, 35)
        Me.Find_Now.TabIndex = 60
        Me.Find_Now.Text = "Find_Now"
        Me.Find_Now.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Find_Now.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Find_Now.UseVisualStyleBackColor = True
        '
        'FindStr
        '
        Me.FindStr.BackColor = System.Drawing.Color.White
        Me.FindStr.Location = New System.Drawing.Point(15, 14)
        Me.FindStr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FindStr.Name = "FindStr"
        Me.FindStr.Size = New System.Drawing.Size(406, 26)
        Me.FindStr.TabIndex = 59
        '
        'Cntr
        '
        Me.Cntr.BackColor = System.Drawing.Color.Lavender
        Me.Cntr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cntr.Controls.Add(Me.TabControl2)
        Me.Cntr.Controls.Add(Me.Panel3)
        Me.Cntr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cntr.Location = New System.Drawing.Point(546, 48)
        Me.Cntr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cntr.Name = "Cntr"
        Me.Cntr.Size = New System.Drawing.Size(690, 618)
        Me.Cntr.TabIndex = 145
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage0)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 185)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(686, 429)
        Me.TabControl2.TabIndex = 165
        '
        'TabPage0
        '
        Me.TabPage0.BackColor = System.Drawing.Color.Lavender
        Me.TabPage0.Controls.Add(Me.optAssets)
        Me.TabPage0.Controls.Add(Me.h_servcode)
        Me.TabPage0.Controls.Add(Me.Label4)
        Me.TabPage0.Controls.Add(Me.servcode)
        Me.TabPage0.Controls.Add(Me.optServices)
        Me.TabPage0.Controls.Add(Me.optItems)
        Me.TabPage0.Controls.Add(Me.h_opnstkdr)
        Me.TabPage0.Controls.Add(Me.Label16)
        Me.TabPage0.Controls.Add(Me.opnstkdr)
        Me.TabPage0.Controls.Add(Me.h_conscode)
        Me.TabPage0.Controls.Add(Me.Label9)
        Me.TabPage0.Controls.Add(Me.conscode)
        Me.TabPage0.Controls.Add(Me.h_salecode)
        Me.TabPage0.Controls.Add(Me.Label12)
        Me.TabPage0.Controls.Add(Me.salecode)
        Me.TabPage0.Controls.Add(Me.h_purccode)
        Me.TabPage0.Controls.Add(Me.Label17)
        Me.TabPage0.Controls.Add(Me.purccode)
        Me.TabPage0.Controls.Add(Me.Label18)
        Me.TabPage0.Location = New System.Drawing.Point(4, 29)
        Me.TabPage0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage0.Size = New System.Drawing.Size(678, 396)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "Detail"
        '
        'optAssets
        '
        Me.optAssets.AutoSize = True
        Me.optAssets.Location = New System.Drawing.Point(408, 114)
        Me.optAssets.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optAssets.Name = "optAssets"
        Me.optAssets.Size = New System.Drawing.Size(83, 24)
        Me.optAssets.TabIndex = 277
        Me.optAssets.Text = "Assets"
        Me.optAssets.UseVisualStyleBackColor = True
        '
        'h_servcode
        '
        Me.h_servcode.BackColor = System.Drawing.Color.DarkGray
        Me.h_servcode.Location = New System.Drawing.Point(618, 194)
        Me.h_servcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.h_servcode.Name = "h_servcode"
        Me.h_servcode.Size = New System.Drawing.Size(32, 35)
        Me.h_servcode.TabIndex = 275
        Me.h_servcode.TabStop = False
        Me.h_servcode.Text = ">"
        Me.h_servcode.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(404, 202)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 20)
        Me.Label4.TabIndex = 276
        Me.Label4.Text = "Service :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'servcode
        '
        Me.servcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.servcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.servcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servcode.Location = New System.Drawing.Point(484, 195)
        Me.servcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.servcode.MaxLength = 0
        Me.servcode.Name = "servcode"
        Me.servcode.Size = New System.Drawing.Size(133, 30)
        Me.servcode.TabIndex = 274
        '
        'optServices
        '
        Me.optServices.AutoSize = True
        Me.optServices.Location = New System.Drawing.Point(408, 69)
        Me.optServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optServices.Name = "optServices"
        Me.optServices.Size = New System.Drawing.Size(94, 24)
        Me.optServices.TabIndex = 273
        Me.optServices.Text = "Services"
        Me.optServices.UseVisualStyleBackColor = True
        '
        'optItems
        '
        Me.optItems.AutoSize = True
        Me.optItems.Checked = True
        Me.optItems.Location = New System.Drawing.Point(408, 29)
        Me.optItems.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optItems.Name = "optItems"
        Me.optItems.Size = New System.Drawing.Size(74, 24)
        Me.optItems.TabIndex = 272
        Me.optItems.TabStop = True
        Me.optItems.Text = "Items"
        Me.optItems.UseVisualStyleBackColor = True
        '
        'h_opnstkdr
        '
        Me.h_opnstkdr.BackColor = System.Drawing.Color.DarkGray
        Me.h_opnstkdr.Location = New System.Drawing.Point(274, 65)
        Me.h_opnstkdr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.h_opnstkdr.Name = "h_opnstkdr"
        Me.h_opnstkdr.Size = New System.Drawing.Size(32, 35)
        Me.h_opnstkdr.TabIndex = 234
        Me.h_opnstkdr.TabStop = False
        Me.h_opnstkdr.Text = ">"
        Me.h_opnstkdr.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(46, 69)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 20)
        Me.Label16.TabIndex = 235
        Me.Label16.Text = "Op Stock :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'opnstkdr
        '
        Me.opnstkdr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.opnstkdr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.opnstkdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opnstkdr.Location = New System.Drawing.Point(141, 65)
        Me.opnstkdr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.opnstkdr.MaxLength = 0
        Me.opnstkdr.Name = "opnstkdr"
        Me.opnstkdr.Size = New System.Drawing.Size(133, 30)
        Me.opnstkdr.TabIndex = 233
        '
        'h_conscode
        '
        Me.h_conscode.BackColor = System.Drawing.Color.DarkGray
        Me.h_conscode.Location = New System.Drawing.Point(274, 195)
        Me.h_conscode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.h_conscode.Name = "h_conscode"
        Me.h_conscode.Size = New System.Drawing.Size(32, 35)
        Me.h_conscode.TabIndex = 218
        Me.h_conscode.TabStop = False
        Me.h_conscode.Text = ">"
        Me.h_conscode.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 203)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 20)
        Me.Label9.TabIndex = 219
        Me.Label9.Text = "Consumption :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'conscode
        '
        Me.conscode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.conscode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.conscode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conscode.Location = New System.Drawing.Point(141, 197)
        Me.conscode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.conscode.MaxLength = 0
        Me.conscode.Name = "conscode"
        Me.conscode.Size = New System.Drawing.Size(133, 30)
        Me.conscode.TabIndex = 217
        '
        'h_salecode
        '
        Me.h_salecode.BackColor = System.Drawing.Color.DarkGray
        Me.h_salecode.Location = New System.Drawing.Point(274, 154)
        Me.h_salecode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.h_salecode.Name = "h_salecode"
        Me.h_salecode.Size = New System.Drawing.Size(32, 35)
        Me.h_salecode.TabIndex = 209
        Me.h_salecode.TabStop = False
        Me.h_salecode.Text = ">"
        Me.h_salecode.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(75, 160)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 20)
        Me.Label12.TabIndex = 210
        Me.Label12.Text = "Sales :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'salecode
        '
        Me.salecode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.salecode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.salecode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salecode.Location = New System.Drawing.Point(141, 154)
        Me.salecode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.salecode.MaxLength = 0
        Me.salecode.Name = "salecode"
        Me.salecode.Size = New System.Drawing.Size(133, 30)
        Me.salecode.TabIndex = 208
        '
        'h_purccode
        '
        Me.h_purccode.BackColor = System.Drawing.Color.DarkGray
        Me.h_purccode.Location = New System.Drawing.Point(274, 109)
        Me.h_purccode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.h_purccode.Name = "h_purccode"
        Me.h_purccode.Size = New System.Drawing.Size(32, 35)
        Me.h_purccode.TabIndex = 206
        Me.h_purccode.TabStop = False
        Me.h_purccode.Text = ">"
        Me.h_purccode.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(46, 114)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 20)
        Me.Label17.TabIndex = 207
        Me.Label17.Text = "Purchase :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'purccode
        '
        Me.purccode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.purccode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.purccode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.purccode.Location = New System.Drawing.Point(141, 109)
        Me.purccode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.purccode.MaxLength = 0
        Me.purccode.Name = "purccode"
        Me.purccode.Size = New System.Drawing.Size(133, 30)
        Me.purccode.TabIndex = 205
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(16, 32)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(170, 20)
        Me.Label18.TabIndex = 204
        Me.Label18.Text = "G/L Configuration :"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Lavender
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.cancuser)
        Me.TabPage1.Controls.Add(Me.cancdttm)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.updtuser)
        Me.TabPage1.Controls.Add(Me.updtdttm)
        Me.TabPage1.Controls.Add(Me.entruser)
        Me.TabPage1.Controls.Add(Me.entrdttm)
        Me.TabPage1.Controls.Add(Me.Inactive)
        Me.TabPage1.Controls.Add(Me.inactuser)
        Me.TabPage1.Controls.Add(Me.inactdttm)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(674, 384)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Status"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 245)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(169, 20)
        Me.Label7.TabIndex = 177
        Me.Label7.Text = "Cancelled/Deleted By :"
        '
        'cancuser
        '
        Me.cancuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cancuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cancuser.BackColor = System.Drawing.Color.White
        Me.cancuser.Enabled = False
        Me.cancuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancuser.ForeColor = System.Drawing.Color.Black
        Me.cancuser.Location = New System.Drawing.Point(224, 238)
        Me.cancuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancuser.MaxLength = 20
        Me.cancuser.Name = "cancuser"
        Me.cancuser.ReadOnly = True
        Me.cancuser.Size = New System.Drawing.Size(152, 28)
        Me.cancuser.TabIndex = 176
        '
        'cancdttm
        '
        Me.cancdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cancdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cancdttm.BackColor = System.Drawing.Color.White
        Me.cancdttm.Enabled = False
        Me.cancdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancdttm.ForeColor = System.Drawing.Color.Black
        Me.cancdttm.Location = New System.Drawing.Point(387, 238)
        Me.cancdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cancdttm.MaxLength = 20
        Me.cancdttm.Name = "cancdttm"
        Me.cancdttm.ReadOnly = True
        Me.cancdttm.Size = New System.Drawing.Size(202, 28)
        Me.cancdttm.TabIndex = 175
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 189)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(181, 20)
        Me.Label6.TabIndex = 174
        Me.Label6.Text = "Last Entered/Edited By :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 134)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 173
        Me.Label3.Text = "Entered By :"
        '
        'updtuser
        '
        Me.updtuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.updtuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.updtuser.BackColor = System.Drawing.Color.White
        Me.updtuser.Enabled = False
        Me.updtuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updtuser.ForeColor = System.Drawing.Color.Black
        Me.updtuser.Location = New System.Drawing.Point(224, 183)
        Me.updtuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.updtuser.MaxLength = 20
        Me.updtuser.Name = "updtuser"
        Me.updtuser.ReadOnly = True
        Me.updtuser.Size = New System.Drawing.Size(152, 28)
        Me.updtuser.TabIndex = 172
        '
        'updtdttm
        '
        Me.updtdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.updtdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.updtdttm.BackColor = System.Drawing.Color.White
        Me.updtdttm.Enabled = False
        Me.updtdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updtdttm.ForeColor = System.Drawing.Color.Black
        Me.updtdttm.Location = New System.Drawing.Point(387, 183)
        Me.updtdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.updtdttm.MaxLength = 20
        Me.updtdttm.Name = "updtdttm"
        Me.updtdttm.ReadOnly = True
        Me.updtdttm.Size = New System.Drawing.Size(202, 28)
        Me.updtdttm.TabIndex = 171
        '
        'entruser
        '
        Me.entruser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.entruser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.entruser.BackColor = System.Drawing.Color.White
        Me.entruser.Enabled = False
        Me.entruser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entruser.ForeColor = System.Drawing.Color.Black
        Me.entruser.Location = New System.Drawing.Point(224, 128)
        Me.entruser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.entruser.MaxLength = 20
        Me.entruser.Name = "entruser"
        Me.entruser.ReadOnly = True
        Me.entruser.Size = New System.Drawing.Size(152, 28)
        Me.entruser.TabIndex = 170
        '
        'entrdttm
        '
        Me.entrdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.entrdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.entrdttm.BackColor = System.Drawing.Color.White
        Me.entrdttm.Enabled = False
        Me.entrdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.entrdttm.ForeColor = System.Drawing.Color.Black
        Me.entrdttm.Location = New System.Drawing.Point(387, 128)
        Me.entrdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.entrdttm.MaxLength = 20
        Me.entrdttm.Name = "entrdttm"
        Me.entrdttm.ReadOnly = True
        Me.entrdttm.Size = New System.Drawing.Size(202, 28)
        Me.entrdttm.TabIndex = 169
        '
        'Inactive
        '
        Me.Inactive.AutoSize = True
        Me.Inactive.Location = New System.Drawing.Point(118, 69)
        Me.Inactive.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Inactive.Name = "Inactive"
        Me.Inactive.Size = New System.Drawing.Size(90, 24)
        Me.Inactive.TabIndex = 168
        Me.Inactive.Text = "Inactive"
        Me.Inactive.UseVisualStyleBackColor = True
        '
        'inactuser
        '
        Me.inactuser.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.inactuser.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.inactuser.BackColor = System.Drawing.Color.White
        Me.inactuser.Enabled = False
        Me.inactuser.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inactuser.ForeColor = System.Drawing.Color.Black
        Me.inactuser.Location = New System.Drawing.Point(224, 65)
        Me.inactuser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.inactuser.MaxLength = 20
        Me.inactuser.Name = "inactuser"
        Me.inactuser.ReadOnly = True
        Me.inactuser.Size = New System.Drawing.Size(152, 28)
        Me.inactuser.TabIndex = 167
        '
        'inactdttm
        '
        Me.inactdttm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.inactdttm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.inactdttm.BackColor = System.Drawing.Color.White
        Me.inactdttm.Enabled = False
        Me.inactdttm.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inactdttm.ForeColor = System.Drawing.Color.Black
        Me.inactdttm.Location = New System.Drawing.Point(387, 65)
        Me.inactdttm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.inactdttm.MaxLength = 20
        Me.inactdttm.Name = "inactdttm"
        Me.inactdttm.ReadOnly = True
        Me.inactdttm.Size = New System.Drawing.Size(202, 28)
        Me.inactdttm.TabIndex = 166
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Lavender
        Me.Panel3.Controls.Add(Me.islocked)
        Me.Panel3.Controls.Add(Me.isCancel)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.ctrldesc)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.ctrlcode)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(686, 185)
        Me.Panel3.TabIndex = 149
        '
        'islocked
        '
        Me.islocked.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.islocked.AutoSize = True
        Me.islocked.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.islocked.ForeColor = System.Drawing.Color.Red
        Me.islocked.Location = New System.Drawing.Point(560, 51)
        Me.islocked.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.islocked.Name = "islocked"
        Me.islocked.Size = New System.Drawing.Size(111, 20)
        Me.islocked.TabIndex = 241
        Me.islocked.Text = "* LOCKED *"
        Me.islocked.Visible = False
        '
        'isCancel
        '
        Me.isCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.isCancel.AutoSize = True
        Me.isCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.isCancel.ForeColor = System.Drawing.Color.Red
        Me.isCancel.Location = New System.Drawing.Point(526, 18)
        Me.isCancel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.isCancel.Name = "isCancel"
        Me.isCancel.Size = New System.Drawing.Size(146, 20)
        Me.isCancel.TabIndex = 235
        Me.isCancel.Text = "* CANCELLED *"
        Me.isCancel.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 108)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 20)
        Me.Label5.TabIndex = 170
        Me.Label5.Text = "Description :"
        '
        'ctrldesc
        '
        Me.ctrldesc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ctrldesc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ctrldesc.BackColor = System.Drawing.Color.White
        Me.ctrldesc.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrldesc.ForeColor = System.Drawing.Color.Black
        Me.ctrldesc.Location = New System.Drawing.Point(117, 102)
        Me.ctrldesc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ctrldesc.MaxLength = 50
        Me.ctrldesc.Name = "ctrldesc"
        Me.ctrldesc.Size = New System.Drawing.Size(452, 28)
        Me.ctrldesc.TabIndex = 169
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(58, 57)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 20)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "Code :"
        '
        'ctrlcode
        '
        Me.ctrlcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ctrlcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ctrlcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ctrlcode.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlcode.ForeColor = System.Drawing.Color.Black
        Me.ctrlcode.Location = New System.Drawing.Point(117, 51)
        Me.ctrlcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ctrlcode.MaxLength = 0
        Me.ctrlcode.Name = "ctrlcode"
        Me.ctrlcode.ReadOnly = True
        Me.ctrlcode.Size = New System.Drawing.Size(115, 28)
        Me.ctrlcode.TabIndex = 145
        Me.ctrlcode.TabStop = False
        '
        'ICItemCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1236, 666)
        Me.Controls.Add(Me.Cntr)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ICItemCtrl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "I/C Item Controls"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.GridFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Cntr.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
        Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
        Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
        Friend WithEvents cmdEdt As System.Windows.Forms.ToolStripButton
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents cmdSav As System.Windows.Forms.ToolStripButton
        Friend WithEvents cmdRev As System.Windows.Forms.ToolStripButton
        Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents cmdPrev As System.Windows.Forms.ToolStripButton
        Friend WithEvents cmdNext As System.Windows.Forms.ToolStripButton
        Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents cmdExt As System.Windows.Forms.ToolStripButton
        Friend WithEvents Panel2 As System.Windows.Forms.Panel
        Friend WithEvents Cntr As System.Windows.Forms.Panel
        Friend WithEvents GridFind As System.Windows.Forms.DataGridView
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        Friend WithEvents Find_Now As System.Windows.Forms.Button
        Friend WithEvents FindStr As System.Windows.Forms.TextBox
        Friend WithEvents Panel3 As System.Windows.Forms.Panel
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents ctrlcode As System.Windows.Forms.TextBox
        Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
        Friend WithEvents TabPage0 As System.Windows.Forms.TabPage
        Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
        Friend WithEvents Label7 As System.Windows.Forms.Label
        Friend WithEvents cancuser As System.Windows.Forms.TextBox
        Friend WithEvents cancdttm As System.Windows.Forms.TextBox
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents updtuser As System.Windows.Forms.TextBox
        Friend WithEvents updtdttm As System.Windows.Forms.TextBox
        Friend WithEvents entruser As System.Windows.Forms.TextBox
        Friend WithEvents entrdttm As System.Windows.Forms.TextBox
        Friend WithEvents Inactive As System.Windows.Forms.CheckBox
        Friend WithEvents inactuser As System.Windows.Forms.TextBox
        Friend WithEvents inactdttm As System.Windows.Forms.TextBox
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents ctrldesc As System.Windows.Forms.TextBox
        Friend WithEvents isCancel As System.Windows.Forms.Label
        Friend WithEvents islocked As System.Windows.Forms.Label
    Friend WithEvents h_opnstkdr As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents opnstkdr As System.Windows.Forms.TextBox
    Friend WithEvents h_conscode As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents conscode As System.Windows.Forms.TextBox
        Friend WithEvents h_salecode As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents salecode As System.Windows.Forms.TextBox
    Friend WithEvents h_purccode As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents purccode As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents optServices As System.Windows.Forms.RadioButton
    Friend WithEvents optItems As System.Windows.Forms.RadioButton
    Friend WithEvents h_servcode As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents servcode As System.Windows.Forms.TextBox
    Friend WithEvents optAssets As System.Windows.Forms.RadioButton
End Class
