Partial Class Mainte02
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelKinmu As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents LabelShokushu As System.Windows.Forms.Label
    Friend WithEvents odaHelper As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents dsHelper As DraneVo.dsHelper
    Friend WithEvents LabelWareki As System.Windows.Forms.Label
    Friend WithEvents Edit102 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit103 As GrapeCity.Win.Input.Edit
    Friend WithEvents Mask104 As GrapeCity.Win.Input.Mask
    Friend WithEvents Edit105 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit106 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit107 As GrapeCity.Win.Input.Edit
    Friend WithEvents Edit108 As GrapeCity.Win.Input.Edit
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents ListBox302 As System.Windows.Forms.ListBox
    Friend WithEvents Button203 As System.Windows.Forms.Button
    Friend WithEvents Button202 As System.Windows.Forms.Button
    Friend WithEvents Button201 As System.Windows.Forms.Button
    Friend WithEvents Calendar301 As GrapeCity.Win.Input.Calendar
    Friend WithEvents odaMail As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnMail As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dsMail As DraneVo.dsMail
    Friend WithEvents Button112 As System.Windows.Forms.Button
    Friend WithEvents Button113 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button111 As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents DataView101 As System.Data.DataView
    Friend WithEvents LabelMsg4 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg3 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg2 As System.Windows.Forms.Label
    Friend WithEvents LabelMsg1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Button114 As System.Windows.Forms.Button
    Friend WithEvents Number202 As GrapeCity.Win.Input.Number
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Number201 As GrapeCity.Win.Input.Number
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LabelSex As System.Windows.Forms.Label
    Friend WithEvents odaPayment As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ocnPayment As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'Button114
        '
        Me.Button114.BackColor = System.Drawing.SystemColors.Control
        Me.Button114.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button114.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button114.Location = New System.Drawing.Point(776, 16)
        Me.Button114.Name = "Button114"
        Me.HelpProvider1.SetShowHelp(Me.Button114, False)
        Me.Button114.Size = New System.Drawing.Size(80, 28)
        Me.Button114.TabIndex = 0
        Me.Button114.TabStop = False
        Me.Button114.Text = "プレビュー"
        '
        'Button111
        '
        Me.Button111.BackColor = System.Drawing.SystemColors.Control
        Me.Button111.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button111.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button111.Location = New System.Drawing.Point(872, 48)
        Me.Button111.Name = "Button111"
        Me.HelpProvider1.SetShowHelp(Me.Button111, False)
        Me.Button111.Size = New System.Drawing.Size(64, 28)
        Me.Button111.TabIndex = 0
        Me.Button111.TabStop = False
        Me.Button111.Text = "ヘルプ"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(312, 16)
        Me.Label31.Name = "Label31"
        Me.HelpProvider1.SetShowHelp(Me.Label31, False)
        Me.Label31.Size = New System.Drawing.Size(104, 23)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "印刷左余白"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number201
        '
        Me.Number201.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number201.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number201.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number201.Location = New System.Drawing.Point(416, 16)
        Me.Number201.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number201.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number201.Name = "Number201"
        Me.HelpProvider1.SetShowHelp(Me.Number201, False)
        Me.Number201.Size = New System.Drawing.Size(48, 23)
        Me.Number201.TabIndex = 201
        Me.Number201.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number201.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number201.Value = Nothing
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(464, 16)
        Me.Label24.Name = "Label24"
        Me.HelpProvider1.SetShowHelp(Me.Label24, False)
        Me.Label24.Size = New System.Drawing.Size(40, 23)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "mm"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(312, 40)
        Me.Label32.Name = "Label32"
        Me.HelpProvider1.SetShowHelp(Me.Label32, False)
        Me.Label32.Size = New System.Drawing.Size(104, 23)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "印刷上余白"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Number202
        '
        Me.Number202.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number202.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number202.Format = New GrapeCity.Win.Input.NumberFormat("#0", "", "", "-", "", "", "")
        Me.Number202.Location = New System.Drawing.Point(416, 40)
        Me.Number202.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Number202.MinValue = New Decimal(New Integer() {99, 0, 0, -2147483648})
        Me.Number202.Name = "Number202"
        Me.HelpProvider1.SetShowHelp(Me.Number202, False)
        Me.Number202.Size = New System.Drawing.Size(48, 23)
        Me.Number202.TabIndex = 202
        Me.Number202.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number202.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number202.Value = Nothing
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(464, 40)
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, False)
        Me.Label25.Size = New System.Drawing.Size(40, 23)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "mm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMsg1
        '
        Me.LabelMsg1.BackColor = System.Drawing.Color.MistyRose
        Me.LabelMsg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMsg1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.LabelMsg1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMsg1.Location = New System.Drawing.Point(528, 20)
        Me.LabelMsg1.Name = "LabelMsg1"
        Me.HelpProvider1.SetShowHelp(Me.LabelMsg1, False)
        Me.LabelMsg1.Size = New System.Drawing.Size(24, 16)
        Me.LabelMsg1.TabIndex = 0
        Me.LabelMsg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMsg2
        '
        Me.LabelMsg2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelMsg2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.LabelMsg2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMsg2.Location = New System.Drawing.Point(560, 16)
        Me.LabelMsg2.Name = "LabelMsg2"
        Me.HelpProvider1.SetShowHelp(Me.LabelMsg2, False)
        Me.LabelMsg2.Size = New System.Drawing.Size(120, 23)
        Me.LabelMsg2.TabIndex = 0
        Me.LabelMsg2.Text = "入力必須項目"
        Me.LabelMsg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMsg3
        '
        Me.LabelMsg3.BackColor = System.Drawing.Color.LightCyan
        Me.LabelMsg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelMsg3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.LabelMsg3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMsg3.Location = New System.Drawing.Point(528, 44)
        Me.LabelMsg3.Name = "LabelMsg3"
        Me.HelpProvider1.SetShowHelp(Me.LabelMsg3, False)
        Me.LabelMsg3.Size = New System.Drawing.Size(24, 16)
        Me.LabelMsg3.TabIndex = 0
        Me.LabelMsg3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMsg4
        '
        Me.LabelMsg4.BackColor = System.Drawing.SystemColors.Control
        Me.LabelMsg4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.LabelMsg4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMsg4.Location = New System.Drawing.Point(560, 40)
        Me.LabelMsg4.Name = "LabelMsg4"
        Me.HelpProvider1.SetShowHelp(Me.LabelMsg4, False)
        Me.LabelMsg4.Size = New System.Drawing.Size(120, 23)
        Me.LabelMsg4.TabIndex = 0
        Me.LabelMsg4.Text = "入力推奨項目"
        Me.LabelMsg4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButton301
        '
        Me.RadioButton301.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton301.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.RadioButton301.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton301.Location = New System.Drawing.Point(312, 62)
        Me.RadioButton301.Name = "RadioButton301"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton301, False)
        Me.RadioButton301.Size = New System.Drawing.Size(96, 24)
        Me.RadioButton301.TabIndex = 301
        Me.RadioButton301.Text = "カナ順"
        '
        'RadioButton302
        '
        Me.RadioButton302.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton302.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.RadioButton302.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton302.Location = New System.Drawing.Point(416, 62)
        Me.RadioButton302.Name = "RadioButton302"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton302, False)
        Me.RadioButton302.Size = New System.Drawing.Size(96, 24)
        Me.RadioButton302.TabIndex = 302
        Me.RadioButton302.Text = "番号順"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "DraneVo.chm"
        '
        'Mainte02
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(962, 607)
        Me.Controls.Add(Me.Button111)
        Me.Controls.Add(Me.Button114)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Number201)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Number202)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.LabelMsg1)
        Me.Controls.Add(Me.LabelMsg2)
        Me.Controls.Add(Me.LabelMsg3)
        Me.Controls.Add(Me.LabelMsg4)
        Me.Controls.Add(Me.RadioButton301)
        Me.Controls.Add(Me.RadioButton302)
        Me.Controls.Add(Me.Panel101)
        Me.Controls.Add(Me.Button109)
        Me.Controls.Add(Me.Button110)
        Me.Controls.Add(Me.Label101)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Mainte02"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel101.ResumeLayout(False)
        CType(Me.Number118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsHelper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number126, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number125, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendar301, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number141, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number140, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number139, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number138, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number137, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number136, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number135, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number134, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number132, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number131, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number130, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number129, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number128, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number127, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fg101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mask114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Edit109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number202, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Number201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox120.ResumeLayout(False)
        Me.ResumeLayout(False)
        ' Bound values reach the row as .NET's data binding writes them (stubs/Binding).
        WriteThrough(Me)
        FollowMoves(Me, Me.DataView101)
    End Sub

End Class
