Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Mainte02))
        '
        'Number137
        '
        Me.Number137.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number137.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number137.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number137.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number137.Location = New System.Drawing.Point(696, 208)
        Me.Number137.MaxValue = CType(99999, Decimal)
        Me.Number137.MinValue = CType(0, Decimal)
        Me.Number137.Name = "Number137"
        Me.HelpProvider1.SetShowHelp(Me.Number137, False)
        Me.Number137.Size = New System.Drawing.Size(56, 23)
        Me.Number137.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number137.TabIndex = 137
        Me.Number137.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number137.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number137.Value = Nothing
        '
        'Number136
        '
        Me.Number136.ContextMenu = Me.ContextMenu1
        Me.Number136.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活身体・通常"))
        Me.Number136.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number136.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number136.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number136.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number136.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number136.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number136.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number136.Location = New System.Drawing.Point(640, 208)
        Me.Number136.MaxValue = CType(99999, Decimal)
        Me.Number136.MinValue = CType(0, Decimal)
        Me.Number136.Name = "Number136"
        Me.HelpProvider1.SetShowHelp(Me.Number136, False)
        Me.Number136.Size = New System.Drawing.Size(56, 23)
        Me.Number136.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number136.TabIndex = 136
        Me.Number136.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number136.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number136.Value = Nothing
        '
        'Number135
        '
        Me.Number135.ContextMenu = Me.ContextMenu1
        Me.Number135.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活同等・深夜"))
        Me.Number135.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number135.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number135.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number135.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number135.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number135.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number135.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number135.Location = New System.Drawing.Point(752, 184)
        Me.Number135.MaxValue = CType(99999, Decimal)
        Me.Number135.MinValue = CType(0, Decimal)
        Me.Number135.Name = "Number135"
        Me.HelpProvider1.SetShowHelp(Me.Number135, False)
        Me.Number135.Size = New System.Drawing.Size(56, 23)
        Me.Number135.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number135.TabIndex = 135
        Me.Number135.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number135.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number135.Value = Nothing
        '
        'Number134
        '
        Me.Number134.ContextMenu = Me.ContextMenu1
        Me.Number134.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活同等・夜間"))
        Me.Number134.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number134.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number134.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number134.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number134.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number134.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number134.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number134.Location = New System.Drawing.Point(696, 184)
        Me.Number134.MaxValue = CType(99999, Decimal)
        Me.Number134.MinValue = CType(0, Decimal)
        Me.Number134.Name = "Number134"
        Me.HelpProvider1.SetShowHelp(Me.Number134, False)
        Me.Number134.Size = New System.Drawing.Size(56, 23)
        Me.Number134.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number134.TabIndex = 134
        Me.Number134.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number134.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number134.Value = Nothing
        '
        'Number133
        '
        Me.Number133.ContextMenu = Me.ContextMenu1
        Me.Number133.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活同等・通常"))
        Me.Number133.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number133.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number133.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number133.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number133.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number133.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number133.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number133.Location = New System.Drawing.Point(640, 184)
        Me.Number133.MaxValue = CType(99999, Decimal)
        Me.Number133.MinValue = CType(0, Decimal)
        Me.Number133.Name = "Number133"
        Me.HelpProvider1.SetShowHelp(Me.Number133, False)
        Me.Number133.Size = New System.Drawing.Size(56, 23)
        Me.Number133.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number133.TabIndex = 133
        Me.Number133.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number133.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number133.Value = Nothing
        '
        'Number132
        '
        Me.Number132.ContextMenu = Me.ContextMenu1
        Me.Number132.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活生活・深夜"))
        Me.Number132.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number132.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number132.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number132.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number132.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number132.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number132.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number132.Location = New System.Drawing.Point(752, 160)
        Me.Number132.MaxValue = CType(99999, Decimal)
        Me.Number132.MinValue = CType(0, Decimal)
        Me.Number132.Name = "Number132"
        Me.HelpProvider1.SetShowHelp(Me.Number132, False)
        Me.Number132.Size = New System.Drawing.Size(56, 23)
        Me.Number132.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number132.TabIndex = 132
        Me.Number132.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number132.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number132.Value = Nothing
        '
        'Number131
        '
        Me.Number131.ContextMenu = Me.ContextMenu1
        Me.Number131.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活生活・夜間"))
        Me.Number131.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number131.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number131.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number131.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number131.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number131.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number131.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number131.Location = New System.Drawing.Point(696, 160)
        Me.Number131.MaxValue = CType(99999, Decimal)
        Me.Number131.MinValue = CType(0, Decimal)
        Me.Number131.Name = "Number131"
        Me.HelpProvider1.SetShowHelp(Me.Number131, False)
        Me.Number131.Size = New System.Drawing.Size(56, 23)
        Me.Number131.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number131.TabIndex = 131
        Me.Number131.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number131.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number131.Value = Nothing
        '
        'Number130
        '
        Me.Number130.ContextMenu = Me.ContextMenu1
        Me.Number130.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "身体生活生活・通常"))
        Me.Number130.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number130.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number130.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number130.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number130.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number130.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number130.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number130.Location = New System.Drawing.Point(640, 160)
        Me.Number130.MaxValue = CType(99999, Decimal)
        Me.Number130.MinValue = CType(0, Decimal)
        Me.Number130.Name = "Number130"
        Me.HelpProvider1.SetShowHelp(Me.Number130, False)
        Me.Number130.Size = New System.Drawing.Size(56, 23)
        Me.Number130.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number130.TabIndex = 130
        Me.Number130.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number130.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number130.Value = Nothing
        '
        'Number129
        '
        Me.Number129.ContextMenu = Me.ContextMenu1
        Me.Number129.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "生活援助・深夜"))
        Me.Number129.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number129.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number129.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number129.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number129.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number129.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number129.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number129.Location = New System.Drawing.Point(752, 136)
        Me.Number129.MaxValue = CType(99999, Decimal)
        Me.Number129.MinValue = CType(0, Decimal)
        Me.Number129.Name = "Number129"
        Me.HelpProvider1.SetShowHelp(Me.Number129, False)
        Me.Number129.Size = New System.Drawing.Size(56, 23)
        Me.Number129.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number129.TabIndex = 129
        Me.Number129.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number129.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number129.Value = Nothing
        '
        'Number128
        '
        Me.Number128.ContextMenu = Me.ContextMenu1
        Me.Number128.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "生活援助・夜間"))
        Me.Number128.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number128.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number128.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number128.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number128.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number128.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number128.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number128.Location = New System.Drawing.Point(696, 136)
        Me.Number128.MaxValue = CType(99999, Decimal)
        Me.Number128.MinValue = CType(0, Decimal)
        Me.Number128.Name = "Number128"
        Me.HelpProvider1.SetShowHelp(Me.Number128, False)
        Me.Number128.Size = New System.Drawing.Size(56, 23)
        Me.Number128.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number128.TabIndex = 128
        Me.Number128.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number128.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number128.Value = Nothing
        '
        'Number127
        '
        Me.Number127.ContextMenu = Me.ContextMenu1
        Me.Number127.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DataView101, "生活援助・通常"))
        Me.Number127.DisplayFormat = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number127.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number127.DropDownCalculator.BackColor = System.Drawing.Color.Empty
        Me.Number127.DropDownCalculator.Size = New System.Drawing.Size(228, 206)
        Me.Number127.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Number127.Format = New GrapeCity.Win.Input.NumberFormat("##,##0", "", "", "-", "", "0", "")
        Me.Number127.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Number127.Location = New System.Drawing.Point(640, 136)
        Me.Number127.MaxValue = CType(99999, Decimal)
        Me.Number127.MinValue = CType(0, Decimal)
        Me.Number127.Name = "Number127"
        Me.HelpProvider1.SetShowHelp(Me.Number127, False)
        Me.Number127.Size = New System.Drawing.Size(56, 23)
        Me.Number127.Spin = New GrapeCity.Win.Input.Spin(0, 1, False, True, GrapeCity.Win.Input.ButtonPosition.Right, True, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.Number127.TabIndex = 127
        Me.Number127.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.Number127.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Number127.Value = Nothing
        '
        'Button203
        '
        Me.Button203.BackColor = System.Drawing.SystemColors.Control
        Me.Button203.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button203.Image = CType(resources.GetObject("Button203.Image"), System.Drawing.Image)
        Me.Button203.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button203.Location = New System.Drawing.Point(440, 184)
        Me.Button203.Name = "Button203"
        Me.HelpProvider1.SetShowHelp(Me.Button203, False)
        Me.Button203.Size = New System.Drawing.Size(16, 23)
        Me.Button203.TabIndex = 203
        Me.Button203.TabStop = False
        '
        'Edit108
        '
        Me.Edit108.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "緊急電話"))
        Me.Edit108.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit108.Format = "#"
        Me.Edit108.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit108.Location = New System.Drawing.Point(128, 184)
        Me.Edit108.MaxLength = 15
        Me.Edit108.Name = "Edit108"
        Me.HelpProvider1.SetShowHelp(Me.Edit108, False)
        Me.Edit108.Size = New System.Drawing.Size(120, 23)
        Me.Edit108.TabIndex = 108
        Me.Edit108.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit108.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit107
        '
        Me.Edit107.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "電話番号"))
        Me.Edit107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit107.Format = "#"
        Me.Edit107.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit107.Location = New System.Drawing.Point(128, 160)
        Me.Edit107.MaxLength = 15
        Me.Edit107.Name = "Edit107"
        Me.HelpProvider1.SetShowHelp(Me.Edit107, False)
        Me.Edit107.Size = New System.Drawing.Size(120, 23)
        Me.Edit107.TabIndex = 107
        Me.Edit107.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit107.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit106
        '
        Me.Edit106.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "住所２"))
        Me.Edit106.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.Edit106.Format = "ＺH"
        Me.Edit106.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit106.Location = New System.Drawing.Point(128, 136)
        Me.Edit106.MaxLength = 15
        Me.Edit106.Name = "Edit106"
        Me.HelpProvider1.SetShowHelp(Me.Edit106, False)
        Me.Edit106.Size = New System.Drawing.Size(248, 23)
        Me.Edit106.TabIndex = 106
        Me.Edit106.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit106.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit105
        '
        Me.Edit105.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "住所１"))
        Me.Edit105.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.Edit105.Format = "ＺH"
        Me.Edit105.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit105.Location = New System.Drawing.Point(128, 112)
        Me.Edit105.MaxLength = 20
        Me.Edit105.Name = "Edit105"
        Me.HelpProvider1.SetShowHelp(Me.Edit105, False)
        Me.Edit105.Size = New System.Drawing.Size(328, 23)
        Me.Edit105.TabIndex = 105
        Me.Edit105.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit105.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Mask104
        '
        Me.Mask104.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "郵便番号"))
        Me.Mask104.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask104.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.Mask104.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask104.Location = New System.Drawing.Point(128, 88)
        Me.Mask104.Name = "Mask104"
        Me.Mask104.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider1.SetShowHelp(Me.Mask104, False)
        Me.Mask104.Size = New System.Drawing.Size(96, 23)
        Me.Mask104.TabIndex = 104
        Me.Mask104.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Mask104.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Mask104.Value = ""
        '
        'Edit103
        '
        Me.Edit103.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "ヘルパー員カナ名"))
        Me.Edit103.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.Edit103.Format = "K"
        Me.Edit103.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.Edit103.Location = New System.Drawing.Point(128, 64)
        Me.Edit103.MaxLength = 20
        Me.Edit103.Name = "Edit103"
        Me.HelpProvider1.SetShowHelp(Me.Edit103, False)
        Me.Edit103.Size = New System.Drawing.Size(168, 23)
        Me.Edit103.TabIndex = 103
        Me.Edit103.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit103.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Edit102
        '
        Me.Edit102.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "ヘルパー員漢字"))
        Me.Edit102.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!)
        Me.Edit102.Format = "ＺH"
        Me.Edit102.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Edit102.Location = New System.Drawing.Point(128, 40)
        Me.Edit102.MaxLength = 10
        Me.Edit102.Name = "Edit102"
        Me.HelpProvider1.SetShowHelp(Me.Edit102, False)
        Me.Edit102.Size = New System.Drawing.Size(168, 23)
        Me.Edit102.TabIndex = 102
        Me.Edit102.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit102.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.SystemColors.Control
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(328, 88)
        Me.Label122.Name = "Label122"
        Me.HelpProvider1.SetShowHelp(Me.Label122, False)
        Me.Label122.Size = New System.Drawing.Size(80, 23)
        Me.Label122.TabIndex = 0
        Me.Label122.Text = "入社日"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelShokushu
        '
        Me.LabelShokushu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelShokushu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelShokushu.Location = New System.Drawing.Point(360, 208)
        Me.LabelShokushu.Name = "LabelShokushu"
        Me.HelpProvider1.SetShowHelp(Me.LabelShokushu, False)
        Me.LabelShokushu.Size = New System.Drawing.Size(144, 20)
        Me.LabelShokushu.TabIndex = 0
        '
        'LabelWareki
        '
        Me.LabelWareki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.LabelWareki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelWareki.Location = New System.Drawing.Point(408, 63)
        Me.LabelWareki.Name = "LabelWareki"
        Me.HelpProvider1.SetShowHelp(Me.LabelWareki, False)
        Me.LabelWareki.Size = New System.Drawing.Size(120, 20)
        Me.LabelWareki.TabIndex = 0
        Me.LabelWareki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox302
        '
        Me.ListBox302.BackColor = System.Drawing.Color.FloralWhite
        Me.ListBox302.DataSource = Me.dsCategory
        Me.ListBox302.DisplayMember = "ヘルパー職種.職種名"
        Me.ListBox302.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.ListBox302.ItemHeight = 16
        Me.ListBox302.Location = New System.Drawing.Point(912, 40)
        Me.ListBox302.Name = "ListBox302"
        Me.HelpProvider1.SetShowHelp(Me.ListBox302, False)
        Me.ListBox302.Size = New System.Drawing.Size(192, 116)
        Me.ListBox302.TabIndex = 302
        Me.ListBox302.Visible = False
        '
        'dsCategory
        '
        Me.dsCategory.DataSetName = "dsCategory"
        Me.dsCategory.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'LabelKinmu
        '
        Me.LabelKinmu.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "勤務形態"))
        Me.LabelKinmu.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelKinmu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelKinmu.Location = New System.Drawing.Point(816, 24)
        Me.LabelKinmu.Name = "LabelKinmu"
        Me.HelpProvider1.SetShowHelp(Me.LabelKinmu, False)
        Me.LabelKinmu.Size = New System.Drawing.Size(16, 16)
        Me.LabelKinmu.TabIndex = 0
        '
        'fg101
        '
        Me.fg101.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fg101.AllowEditing = False
        Me.fg101.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fg101.AutoResize = False
        Me.fg101.ColumnInfo = "33,0,0,0,0,95,Columns:0{Name:""ヘルパー員番号"";Caption:""ヘルパー員番号"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "1{Name:""ヘルパー員漢字"";Caption:""ヘルパー員漢字"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "2{Name:""ヘルパー員カナ名"";Caption:""ヘルパー員カナ名"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "3{Name:""郵便番号"";Caption:""郵便番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "4{Name:""住所１"";Caption:""住所１"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "5{Name:""住所２"";Caption:""住所２"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "6{Name:""電話番号"";Caption:""電話番号"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "7{Name:""緊急電話"";Caption:""緊急電話"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "8{Name:""性別"";Caption:""性別"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "9{Name:""生年月日"";Caption:""生年月日"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "10{Name:""入社日"";Caption:""入社日"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "11{Name:""ヘルパー級"";Caption:""ヘルパー級"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "12{Name:""職種コード"";Caption:""職種コード"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "13{Name:""勤務形態"";Caption:""勤務形態"";DataType:System.Int16;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "14{Name:""予防・通常"";Caption:""予防・通常"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "15{Name:""予防・夜間"";Caption:""予防・夜間"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "16{Name:""予防・深夜"";Caption:""予防・深夜"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "17{Name:""生活援助・通常"";Caption:""生活援助・通常"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "18{Name:""生活援助・夜間"";Caption:""生活援助・夜間"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "19{Name:""生活援助・深夜"";Caption:""生活援助・深夜"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "20{Name:""身体生活生活・通常"";Caption:""身体生活生活・通常"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "21{Name:""身体生活生活・夜間"";Caption:""身体生活生活・夜間"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "22{Name:""身体生活生活・深夜"";Caption:""身体生活生活・深夜"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "23{Name:""身体生活同等・通常"";Caption:""身体生活同等・通常"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "24{Name:""身体生活同等・夜間"";Caption:""身体生活同等・夜間"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "25{Name:""身体生活同等・深夜"";Caption:""身体生活同等・深夜"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "26{Name:""身体生活身体・通常"";Caption:""身体生活身体・通常"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "27{Name:""身体生活身体・夜間"";Caption:""身体生活身体・夜間"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "28{Name:""身体生活身体・深夜"";Caption:""身体生活身体・深夜"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "29{Name:""身体介護・通常"";Caption:""身体介護・通常"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "30{Name:""身体介護・夜間"";Caption:""身体介護・夜間"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "31{Name:""身体介護・深夜"";Caption:""身体介護・深夜"";DataType:System.Int32;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "32{Name:""メールアドレス"";Caption:""メールアドレス"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fg101.DataSource = Me.DataView101
        Me.fg101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.fg101.Location = New System.Drawing.Point(16, 272)
        Me.fg101.Name = "fg101"
        Me.fg101.Rows.Count = 1
        Me.fg101.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.HelpProvider1.SetShowHelp(Me.fg101, False)
        Me.fg101.Size = New System.Drawing.Size(896, 216)
        Me.fg101.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{Font:MS UI Gothic, 11.25pt;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Search{BackColor:Highlight;ForeColor:HighlightText;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Frozen{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "GrandTotal{BackColor:Black;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Subtotal0{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Subtotal1{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Subtotal2{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Subtotal3{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Subtotal4{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & _
            "Subtotal5{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9))
        Me.fg101.TabIndex = 0
        Me.fg101.TabStop = False
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.SystemColors.Control
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(752, 88)
        Me.Label116.Name = "Label116"
        Me.HelpProvider1.SetShowHelp(Me.Label116, False)
        Me.Label116.Size = New System.Drawing.Size(56, 23)
        Me.Label116.TabIndex = 0
        Me.Label116.Text = "深夜"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.SystemColors.Control
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label115.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(696, 88)
        Me.Label115.Name = "Label115"
        Me.HelpProvider1.SetShowHelp(Me.Label115, False)
        Me.Label115.Size = New System.Drawing.Size(56, 23)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "夜間"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.SystemColors.Control
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label114.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label114.Location = New System.Drawing.Point(640, 88)
        Me.Label114.Name = "Label114"
        Me.HelpProvider1.SetShowHelp(Me.Label114, False)
        Me.Label114.Size = New System.Drawing.Size(56, 23)
        Me.Label114.TabIndex = 0
        Me.Label114.Text = "通常"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.SystemColors.Control
        Me.Label121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label121.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(512, 232)
        Me.Label121.Name = "Label121"
        Me.HelpProvider1.SetShowHelp(Me.Label121, False)
        Me.Label121.Size = New System.Drawing.Size(128, 23)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "身体介護のみ"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.SystemColors.Control
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(512, 208)
        Me.Label120.Name = "Label120"
        Me.HelpProvider1.SetShowHelp(Me.Label120, False)
        Me.Label120.Size = New System.Drawing.Size(128, 23)
        Me.Label120.TabIndex = 0
        Me.Label120.Text = "身体生活・身体主"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.SystemColors.Control
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(512, 184)
        Me.Label119.Name = "Label119"
        Me.HelpProvider1.SetShowHelp(Me.Label119, False)
        Me.Label119.Size = New System.Drawing.Size(128, 23)
        Me.Label119.TabIndex = 0
        Me.Label119.Text = "身体生活・同等"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.SystemColors.Control
        Me.Label118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label118.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label118.Location = New System.Drawing.Point(512, 160)
        Me.Label118.Name = "Label118"
        Me.HelpProvider1.SetShowHelp(Me.Label118, False)
        Me.Label118.Size = New System.Drawing.Size(128, 23)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "身体生活・生活主"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.SystemColors.Control
        Me.Label117.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label117.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label117.Location = New System.Drawing.Point(512, 136)
        Me.Label117.Name = "Label117"
        Me.HelpProvider1.SetShowHelp(Me.Label117, False)
        Me.Label117.Size = New System.Drawing.Size(128, 23)
        Me.Label117.TabIndex = 0
        Me.Label117.Text = "生活援助のみ"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox120
        '
        Me.GroupBox120.Controls.Add(Me.RadioButton123)
        Me.GroupBox120.Controls.Add(Me.RadioButton122)
        Me.GroupBox120.Controls.Add(Me.RadioButton121)
        Me.GroupBox120.Controls.Add(Me.RadioButton120)
        Me.GroupBox120.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.GroupBox120.Location = New System.Drawing.Point(536, 16)
        Me.GroupBox120.Name = "GroupBox120"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox120, False)
        Me.GroupBox120.Size = New System.Drawing.Size(272, 64)
        Me.GroupBox120.TabIndex = 120
        Me.GroupBox120.TabStop = False
        Me.GroupBox120.Text = "勤務形態"
        '
        'RadioButton123
        '
        Me.RadioButton123.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton123.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton123.Location = New System.Drawing.Point(136, 36)
        Me.RadioButton123.Name = "RadioButton123"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton123, False)
        Me.RadioButton123.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton123.TabIndex = 123
        Me.RadioButton123.Text = "D：非常勤兼務"
        '
        'RadioButton122
        '
        Me.RadioButton122.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton122.Location = New System.Drawing.Point(136, 16)
        Me.RadioButton122.Name = "RadioButton122"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton122, False)
        Me.RadioButton122.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton122.TabIndex = 122
        Me.RadioButton122.Text = "C：非常勤専従"
        '
        'RadioButton121
        '
        Me.RadioButton121.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.RadioButton121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton121.Location = New System.Drawing.Point(8, 36)
        Me.RadioButton121.Name = "RadioButton121"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton121, False)
        Me.RadioButton121.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton121.TabIndex = 121
        Me.RadioButton121.Text = "B：常勤兼務"
        '
        'ListBox302
        '
        ' Mono's ListBox shows no rows for a DataSet with a "table.column" DisplayMember: bound to the table.
        Me.ListBox302.DataSource = Me.dsCategory.ヘルパー職種
        Me.ListBox302.DisplayMember = "職種名"
        '
        'Calendar301
        '
        Me.Calendar301.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        '
        'RadioButton120
        '
        Me.RadioButton120.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton120.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton120.Name = "RadioButton120"
        Me.HelpProvider1.SetShowHelp(Me.RadioButton120, False)
        Me.RadioButton120.Size = New System.Drawing.Size(128, 24)
        Me.RadioButton120.TabIndex = 120
        Me.RadioButton120.Text = "A：常勤専従"
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.SystemColors.Control
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(16, 16)
        Me.Label102.Name = "Label102"
        Me.HelpProvider1.SetShowHelp(Me.Label102, False)
        Me.Label102.Size = New System.Drawing.Size(112, 23)
        Me.Label102.TabIndex = 0
        Me.Label102.Text = "ヘルパー員番号"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.SystemColors.Control
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label103.Location = New System.Drawing.Point(16, 40)
        Me.Label103.Name = "Label103"
        Me.HelpProvider1.SetShowHelp(Me.Label103, False)
        Me.Label103.Size = New System.Drawing.Size(112, 23)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "氏　名"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.SystemColors.Control
        Me.Label104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label104.Location = New System.Drawing.Point(16, 64)
        Me.Label104.Name = "Label104"
        Me.HelpProvider1.SetShowHelp(Me.Label104, False)
        Me.Label104.Size = New System.Drawing.Size(112, 23)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = "フリガナ"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.BackColor = System.Drawing.SystemColors.Control
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label105.Location = New System.Drawing.Point(16, 88)
        Me.Label105.Name = "Label105"
        Me.HelpProvider1.SetShowHelp(Me.Label105, False)
        Me.Label105.Size = New System.Drawing.Size(112, 23)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "郵便番号"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.SystemColors.Control
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label106.Location = New System.Drawing.Point(16, 112)
        Me.Label106.Name = "Label106"
        Me.HelpProvider1.SetShowHelp(Me.Label106, False)
        Me.Label106.Size = New System.Drawing.Size(112, 23)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = "住所１"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.SystemColors.Control
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(16, 136)
        Me.Label107.Name = "Label107"
        Me.HelpProvider1.SetShowHelp(Me.Label107, False)
        Me.Label107.Size = New System.Drawing.Size(112, 23)
        Me.Label107.TabIndex = 0
        Me.Label107.Text = "住所２"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.SystemColors.Control
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label108.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(16, 160)
        Me.Label108.Name = "Label108"
        Me.HelpProvider1.SetShowHelp(Me.Label108, False)
        Me.Label108.Size = New System.Drawing.Size(112, 23)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "電話番号"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.SystemColors.Control
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(16, 184)
        Me.Label109.Name = "Label109"
        Me.HelpProvider1.SetShowHelp(Me.Label109, False)
        Me.Label109.Size = New System.Drawing.Size(112, 23)
        Me.Label109.TabIndex = 0
        Me.Label109.Text = "緊急電話"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.SystemColors.Control
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label110.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(16, 208)
        Me.Label110.Name = "Label110"
        Me.HelpProvider1.SetShowHelp(Me.Label110, False)
        Me.Label110.Size = New System.Drawing.Size(112, 23)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "メールアドレス"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.SystemColors.Control
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(328, 16)
        Me.Label111.Name = "Label111"
        Me.HelpProvider1.SetShowHelp(Me.Label111, False)
        Me.Label111.Size = New System.Drawing.Size(80, 23)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "性　別"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.SystemColors.Control
        Me.Label112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label112.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label112.Location = New System.Drawing.Point(328, 40)
        Me.Label112.Name = "Label112"
        Me.HelpProvider1.SetShowHelp(Me.Label112, False)
        Me.Label112.Size = New System.Drawing.Size(80, 23)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "生年月日"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.SystemColors.Control
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(328, 160)
        Me.Label113.Name = "Label113"
        Me.HelpProvider1.SetShowHelp(Me.Label113, False)
        Me.Label113.Size = New System.Drawing.Size(80, 23)
        Me.Label113.TabIndex = 0
        Me.Label113.Text = "ヘルパー級"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(328, 184)
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, False)
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "職種コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.SystemColors.Control
        Me.Button101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button101.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button101.Location = New System.Drawing.Point(16, 240)
        Me.Button101.Name = "Button101"
        Me.HelpProvider1.SetShowHelp(Me.Button101, False)
        Me.Button101.Size = New System.Drawing.Size(56, 28)
        Me.Button101.TabIndex = 0
        Me.Button101.TabStop = False
        Me.Button101.Text = "＜"
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.SystemColors.Control
        Me.Button102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button102.Location = New System.Drawing.Point(72, 240)
        Me.Button102.Name = "Button102"
        Me.HelpProvider1.SetShowHelp(Me.Button102, False)
        Me.Button102.Size = New System.Drawing.Size(56, 28)
        Me.Button102.TabIndex = 0
        Me.Button102.TabStop = False
        Me.Button102.Text = "＞"
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.SystemColors.Control
        Me.Button103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button103.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button103.Location = New System.Drawing.Point(128, 240)
        Me.Button103.Name = "Button103"
        Me.HelpProvider1.SetShowHelp(Me.Button103, False)
        Me.Button103.Size = New System.Drawing.Size(56, 28)
        Me.Button103.TabIndex = 0
        Me.Button103.TabStop = False
        Me.Button103.Text = "≪"
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.SystemColors.Control
        Me.Button104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Button104.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button104.Location = New System.Drawing.Point(184, 240)
        Me.Button104.Name = "Button104"
        Me.HelpProvider1.SetShowHelp(Me.Button104, False)
        Me.Button104.Size = New System.Drawing.Size(56, 28)
        Me.Button104.TabIndex = 0
        Me.Button104.TabStop = False
        Me.Button104.Text = "≫"
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.SystemColors.Control
        Me.Button105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button105.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button105.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button105.Location = New System.Drawing.Point(848, 16)
        Me.Button105.Name = "Button105"
        Me.HelpProvider1.SetShowHelp(Me.Button105, False)
        Me.Button105.Size = New System.Drawing.Size(64, 28)
        Me.Button105.TabIndex = 0
        Me.Button105.TabStop = False
        Me.Button105.Text = "新規"
        '
        'Button106
        '
        Me.Button106.BackColor = System.Drawing.SystemColors.Control
        Me.Button106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button106.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button106.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button106.Location = New System.Drawing.Point(848, 48)
        Me.Button106.Name = "Button106"
        Me.HelpProvider1.SetShowHelp(Me.Button106, False)
        Me.Button106.Size = New System.Drawing.Size(64, 28)
        Me.Button106.TabIndex = 0
        Me.Button106.TabStop = False
        Me.Button106.Text = "保存"
        '
        'Button107
        '
        Me.Button107.BackColor = System.Drawing.SystemColors.Control
        Me.Button107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button107.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button107.Location = New System.Drawing.Point(848, 80)
        Me.Button107.Name = "Button107"
        Me.HelpProvider1.SetShowHelp(Me.Button107, False)
        Me.Button107.Size = New System.Drawing.Size(64, 28)
        Me.Button107.TabIndex = 0
        Me.Button107.TabStop = False
        Me.Button107.Text = "削除"
        '
        'Button108
        '
        Me.Button108.BackColor = System.Drawing.SystemColors.Control
        Me.Button108.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button108.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button108.Location = New System.Drawing.Point(848, 112)
        Me.Button108.Name = "Button108"
        Me.HelpProvider1.SetShowHelp(Me.Button108, False)
        Me.Button108.Size = New System.Drawing.Size(64, 28)
        Me.Button108.TabIndex = 0
        Me.Button108.TabStop = False
        Me.Button108.Text = "取消"
        '
        'Button201
        '
        Me.Button201.BackColor = System.Drawing.SystemColors.Control
        Me.Button201.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button201.Font = New System.Drawing.Font("MS UI Gothic", 6.75!)
        Me.Button201.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button201.Location = New System.Drawing.Point(496, 40)
        Me.Button201.Name = "Button201"
        Me.HelpProvider1.SetShowHelp(Me.Button201, False)
        Me.Button201.Size = New System.Drawing.Size(16, 23)
        Me.Button201.TabIndex = 201
        Me.Button201.TabStop = False
        Me.Button201.Text = "▼"
        '
        'Button202
        '
        Me.Button202.BackColor = System.Drawing.SystemColors.Control
        Me.Button202.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button202.Font = New System.Drawing.Font("MS UI Gothic", 6.75!)
        Me.Button202.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button202.Location = New System.Drawing.Point(496, 88)
        Me.Button202.Name = "Button202"
        Me.HelpProvider1.SetShowHelp(Me.Button202, False)
        Me.Button202.Size = New System.Drawing.Size(16, 23)
        Me.Button202.TabIndex = 202
        Me.Button202.TabStop = False
        Me.Button202.Text = "▼"
        '
        'Mask114
        '
        Me.Mask114.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "入社日"))
        Me.Mask114.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Mask114.Format = New GrapeCity.Win.Input.MaskFormat("\D{4}/\D{2}/\D{2}", "", "")
        Me.Mask114.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Mask114.Location = New System.Drawing.Point(408, 88)
        Me.Mask114.Name = "Mask114"
        Me.Mask114.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.HelpProvider1.SetShowHelp(Me.Mask114, False)
        Me.Mask114.Size = New System.Drawing.Size(88, 23)
        Me.Mask114.TabIndex = 114
        Me.Mask114.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Mask114.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.Mask114.Value = ""
        '
        'LabelSex
        '
        Me.LabelSex.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "性別"))
        Me.LabelSex.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelSex.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSex.Location = New System.Drawing.Point(816, 48)
        Me.LabelSex.Name = "LabelSex"
        Me.HelpProvider1.SetShowHelp(Me.LabelSex, False)
        Me.LabelSex.Size = New System.Drawing.Size(16, 16)
        Me.LabelSex.TabIndex = 0
        '
        'Edit109
        '
        Me.Edit109.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DataView101, "メールアドレス"))
        Me.Edit109.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.Edit109.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Edit109.Location = New System.Drawing.Point(128, 208)
        Me.Edit109.MaxLength = 32
        Me.Edit109.Name = "Edit109"
        Me.HelpProvider1.SetShowHelp(Me.Edit109, False)
        Me.Edit109.Size = New System.Drawing.Size(224, 23)
        Me.Edit109.TabIndex = 109
        Me.Edit109.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.Edit109.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    End Sub

End Class
