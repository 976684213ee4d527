<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp1
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LB0 = New System.Windows.Forms.Label()
        Me.TXT0 = New System.Windows.Forms.TextBox()
        Me.CB0 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.CheckBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB2 = New System.Windows.Forms.CheckBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB5 = New System.Windows.Forms.CheckBox()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB4 = New System.Windows.Forms.CheckBox()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB3 = New System.Windows.Forms.CheckBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB8 = New System.Windows.Forms.CheckBox()
        Me.TXT8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB7 = New System.Windows.Forms.CheckBox()
        Me.TXT7 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB6 = New System.Windows.Forms.CheckBox()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB17 = New System.Windows.Forms.CheckBox()
        Me.TXT17 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB16 = New System.Windows.Forms.CheckBox()
        Me.TXT16 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB15 = New System.Windows.Forms.CheckBox()
        Me.TXT15 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB14 = New System.Windows.Forms.CheckBox()
        Me.TXT14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB13 = New System.Windows.Forms.CheckBox()
        Me.TXT13 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB12 = New System.Windows.Forms.CheckBox()
        Me.TXT12 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB11 = New System.Windows.Forms.CheckBox()
        Me.TXT11 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB10 = New System.Windows.Forms.CheckBox()
        Me.TXT10 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CB9 = New System.Windows.Forms.CheckBox()
        Me.TXT9 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout
        '
        'LB0
        '
        Me.LB0.AutoSize = true
        Me.LB0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.LB0.Location = New System.Drawing.Point(14, 31)
        Me.LB0.Name = "LB0"
        Me.LB0.Size = New System.Drawing.Size(30, 15)
        Me.LB0.TabIndex = 0
        Me.LB0.Text = "№1"
        '
        'TXT0
        '
        Me.TXT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT0.Location = New System.Drawing.Point(52, 27)
        Me.TXT0.Name = "TXT0"
        Me.TXT0.Size = New System.Drawing.Size(150, 22)
        Me.TXT0.TabIndex = 1
        Me.TXT0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT0, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'CB0
        '
        Me.CB0.AutoSize = true
        Me.CB0.Location = New System.Drawing.Point(218, 32)
        Me.CB0.Name = "CB0"
        Me.CB0.Size = New System.Drawing.Size(15, 14)
        Me.CB0.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.CB0, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB0.UseVisualStyleBackColor = true
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 319)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(346, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "チェックしたものは当/ハズレ表示で登録画像の表記を優先します。"
        '
        'CB1
        '
        Me.CB1.AutoSize = true
        Me.CB1.Location = New System.Drawing.Point(218, 61)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(15, 14)
        Me.CB1.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.CB1, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB1.UseVisualStyleBackColor = true
        '
        'TXT1
        '
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT1.Location = New System.Drawing.Point(52, 56)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(150, 22)
        Me.TXT1.TabIndex = 8
        Me.TXT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT1, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "№2"
        '
        'CB2
        '
        Me.CB2.AutoSize = true
        Me.CB2.Location = New System.Drawing.Point(218, 90)
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(15, 14)
        Me.CB2.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.CB2, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB2.UseVisualStyleBackColor = true
        '
        'TXT2
        '
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT2.Location = New System.Drawing.Point(52, 85)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(150, 22)
        Me.TXT2.TabIndex = 12
        Me.TXT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT2, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "№3"
        '
        'CB5
        '
        Me.CB5.AutoSize = true
        Me.CB5.Location = New System.Drawing.Point(218, 177)
        Me.CB5.Name = "CB5"
        Me.CB5.Size = New System.Drawing.Size(15, 14)
        Me.CB5.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.CB5, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB5.UseVisualStyleBackColor = true
        '
        'TXT5
        '
        Me.TXT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT5.Location = New System.Drawing.Point(52, 172)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(150, 22)
        Me.TXT5.TabIndex = 24
        Me.TXT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT5, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 15)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "№6"
        '
        'CB4
        '
        Me.CB4.AutoSize = true
        Me.CB4.Location = New System.Drawing.Point(218, 148)
        Me.CB4.Name = "CB4"
        Me.CB4.Size = New System.Drawing.Size(15, 14)
        Me.CB4.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.CB4, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB4.UseVisualStyleBackColor = true
        '
        'TXT4
        '
        Me.TXT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT4.Location = New System.Drawing.Point(52, 143)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(150, 22)
        Me.TXT4.TabIndex = 20
        Me.TXT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT4, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "№5"
        '
        'CB3
        '
        Me.CB3.AutoSize = true
        Me.CB3.Location = New System.Drawing.Point(218, 119)
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(15, 14)
        Me.CB3.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.CB3, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB3.UseVisualStyleBackColor = true
        '
        'TXT3
        '
        Me.TXT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT3.Location = New System.Drawing.Point(52, 114)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(150, 22)
        Me.TXT3.TabIndex = 16
        Me.TXT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT3, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "№4"
        '
        'CB8
        '
        Me.CB8.AutoSize = true
        Me.CB8.Location = New System.Drawing.Point(218, 264)
        Me.CB8.Name = "CB8"
        Me.CB8.Size = New System.Drawing.Size(15, 14)
        Me.CB8.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.CB8, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB8.UseVisualStyleBackColor = true
        '
        'TXT8
        '
        Me.TXT8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT8.Location = New System.Drawing.Point(52, 259)
        Me.TXT8.Name = "TXT8"
        Me.TXT8.Size = New System.Drawing.Size(150, 22)
        Me.TXT8.TabIndex = 36
        Me.TXT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT8, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 263)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "№9"
        '
        'CB7
        '
        Me.CB7.AutoSize = true
        Me.CB7.Location = New System.Drawing.Point(218, 235)
        Me.CB7.Name = "CB7"
        Me.CB7.Size = New System.Drawing.Size(15, 14)
        Me.CB7.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.CB7, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB7.UseVisualStyleBackColor = true
        '
        'TXT7
        '
        Me.TXT7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT7.Location = New System.Drawing.Point(52, 230)
        Me.TXT7.Name = "TXT7"
        Me.TXT7.Size = New System.Drawing.Size(150, 22)
        Me.TXT7.TabIndex = 32
        Me.TXT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT7, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 234)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "№8"
        '
        'CB6
        '
        Me.CB6.AutoSize = true
        Me.CB6.Location = New System.Drawing.Point(218, 206)
        Me.CB6.Name = "CB6"
        Me.CB6.Size = New System.Drawing.Size(15, 14)
        Me.CB6.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.CB6, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB6.UseVisualStyleBackColor = true
        '
        'TXT6
        '
        Me.TXT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT6.Location = New System.Drawing.Point(52, 201)
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(150, 22)
        Me.TXT6.TabIndex = 28
        Me.TXT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT6, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 205)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 15)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "№7"
        '
        'CB17
        '
        Me.CB17.AutoSize = true
        Me.CB17.Location = New System.Drawing.Point(474, 264)
        Me.CB17.Name = "CB17"
        Me.CB17.Size = New System.Drawing.Size(15, 14)
        Me.CB17.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.CB17, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB17.UseVisualStyleBackColor = true
        '
        'TXT17
        '
        Me.TXT17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT17.Location = New System.Drawing.Point(308, 259)
        Me.TXT17.Name = "TXT17"
        Me.TXT17.Size = New System.Drawing.Size(150, 22)
        Me.TXT17.TabIndex = 73
        Me.TXT17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT17, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label12.Location = New System.Drawing.Point(261, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 15)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "ハズレ"
        '
        'CB16
        '
        Me.CB16.AutoSize = true
        Me.CB16.Location = New System.Drawing.Point(474, 235)
        Me.CB16.Name = "CB16"
        Me.CB16.Size = New System.Drawing.Size(15, 14)
        Me.CB16.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.CB16, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB16.UseVisualStyleBackColor = true
        '
        'TXT16
        '
        Me.TXT16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT16.Location = New System.Drawing.Point(308, 230)
        Me.TXT16.Name = "TXT16"
        Me.TXT16.Size = New System.Drawing.Size(150, 22)
        Me.TXT16.TabIndex = 69
        Me.TXT16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT16, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label13.Location = New System.Drawing.Point(261, 234)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "残念"
        '
        'CB15
        '
        Me.CB15.AutoSize = true
        Me.CB15.Location = New System.Drawing.Point(474, 206)
        Me.CB15.Name = "CB15"
        Me.CB15.Size = New System.Drawing.Size(15, 14)
        Me.CB15.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.CB15, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB15.UseVisualStyleBackColor = true
        '
        'TXT15
        '
        Me.TXT15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT15.Location = New System.Drawing.Point(308, 201)
        Me.TXT15.Name = "TXT15"
        Me.TXT15.Size = New System.Drawing.Size(150, 22)
        Me.TXT15.TabIndex = 65
        Me.TXT15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT15, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label14.Location = New System.Drawing.Point(261, 205)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 15)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "№16"
        '
        'CB14
        '
        Me.CB14.AutoSize = true
        Me.CB14.Location = New System.Drawing.Point(474, 177)
        Me.CB14.Name = "CB14"
        Me.CB14.Size = New System.Drawing.Size(15, 14)
        Me.CB14.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.CB14, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB14.UseVisualStyleBackColor = true
        '
        'TXT14
        '
        Me.TXT14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT14.Location = New System.Drawing.Point(308, 172)
        Me.TXT14.Name = "TXT14"
        Me.TXT14.Size = New System.Drawing.Size(150, 22)
        Me.TXT14.TabIndex = 61
        Me.TXT14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT14, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label15.Location = New System.Drawing.Point(261, 176)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 15)
        Me.Label15.TabIndex = 60
        Me.Label15.Text = "№15"
        '
        'CB13
        '
        Me.CB13.AutoSize = true
        Me.CB13.Location = New System.Drawing.Point(474, 148)
        Me.CB13.Name = "CB13"
        Me.CB13.Size = New System.Drawing.Size(15, 14)
        Me.CB13.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.CB13, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB13.UseVisualStyleBackColor = true
        '
        'TXT13
        '
        Me.TXT13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT13.Location = New System.Drawing.Point(308, 143)
        Me.TXT13.Name = "TXT13"
        Me.TXT13.Size = New System.Drawing.Size(150, 22)
        Me.TXT13.TabIndex = 57
        Me.TXT13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT13, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label16.Location = New System.Drawing.Point(261, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 15)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "№14"
        '
        'CB12
        '
        Me.CB12.AutoSize = true
        Me.CB12.Location = New System.Drawing.Point(474, 119)
        Me.CB12.Name = "CB12"
        Me.CB12.Size = New System.Drawing.Size(15, 14)
        Me.CB12.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.CB12, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB12.UseVisualStyleBackColor = true
        '
        'TXT12
        '
        Me.TXT12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT12.Location = New System.Drawing.Point(308, 114)
        Me.TXT12.Name = "TXT12"
        Me.TXT12.Size = New System.Drawing.Size(150, 22)
        Me.TXT12.TabIndex = 53
        Me.TXT12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT12, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label17.Location = New System.Drawing.Point(261, 118)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 15)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "№13"
        '
        'CB11
        '
        Me.CB11.AutoSize = true
        Me.CB11.Location = New System.Drawing.Point(474, 90)
        Me.CB11.Name = "CB11"
        Me.CB11.Size = New System.Drawing.Size(15, 14)
        Me.CB11.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.CB11, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB11.UseVisualStyleBackColor = true
        '
        'TXT11
        '
        Me.TXT11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT11.Location = New System.Drawing.Point(308, 85)
        Me.TXT11.Name = "TXT11"
        Me.TXT11.Size = New System.Drawing.Size(150, 22)
        Me.TXT11.TabIndex = 49
        Me.TXT11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT11, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label18.Location = New System.Drawing.Point(261, 89)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 15)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "№12"
        '
        'CB10
        '
        Me.CB10.AutoSize = true
        Me.CB10.Location = New System.Drawing.Point(474, 61)
        Me.CB10.Name = "CB10"
        Me.CB10.Size = New System.Drawing.Size(15, 14)
        Me.CB10.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.CB10, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB10.UseVisualStyleBackColor = true
        '
        'TXT10
        '
        Me.TXT10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT10.Location = New System.Drawing.Point(308, 56)
        Me.TXT10.Name = "TXT10"
        Me.TXT10.Size = New System.Drawing.Size(150, 22)
        Me.TXT10.TabIndex = 45
        Me.TXT10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT10, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label19.Location = New System.Drawing.Point(261, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 15)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "№11"
        '
        'CB9
        '
        Me.CB9.AutoSize = true
        Me.CB9.Location = New System.Drawing.Point(474, 32)
        Me.CB9.Name = "CB9"
        Me.CB9.Size = New System.Drawing.Size(15, 14)
        Me.CB9.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.CB9, "チェックしたものは当表示で登録画像が表示されます。")
        Me.CB9.UseVisualStyleBackColor = true
        '
        'TXT9
        '
        Me.TXT9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.TXT9.Location = New System.Drawing.Point(308, 27)
        Me.TXT9.Name = "TXT9"
        Me.TXT9.Size = New System.Drawing.Size(150, 22)
        Me.TXT9.TabIndex = 40
        Me.TXT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT9, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label21.Location = New System.Drawing.Point(261, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 15)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "№10"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(414, 319)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 76
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label2.Location = New System.Drawing.Point(197, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "画像/ﾃｷｽﾄ"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.Label1.Location = New System.Drawing.Point(448, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "画像/ﾃｷｽﾄ"
        '
        'S_sp1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 353)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CB17)
        Me.Controls.Add(Me.TXT17)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB16)
        Me.Controls.Add(Me.TXT16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB15)
        Me.Controls.Add(Me.TXT15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CB14)
        Me.Controls.Add(Me.TXT14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CB13)
        Me.Controls.Add(Me.TXT13)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB12)
        Me.Controls.Add(Me.TXT12)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB11)
        Me.Controls.Add(Me.TXT11)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CB10)
        Me.Controls.Add(Me.TXT10)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.CB9)
        Me.Controls.Add(Me.TXT9)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CB8)
        Me.Controls.Add(Me.TXT8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB7)
        Me.Controls.Add(Me.TXT7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB6)
        Me.Controls.Add(Me.TXT6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB5)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB4)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB3)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB0)
        Me.Controls.Add(Me.TXT0)
        Me.Controls.Add(Me.LB0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "S_sp1"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－表示テキスト"
        Me.ToolTip1.SetToolTip(Me, "チェックされていないときは当表示でこのテキストが表示されます。")
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents LB0 As System.Windows.Forms.Label
    Friend WithEvents TXT0 As System.Windows.Forms.TextBox
    Friend WithEvents CB0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB2 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB5 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB4 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB3 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB8 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB7 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB6 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CB17 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT17 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB16 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT16 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CB15 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT15 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CB14 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT14 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CB13 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT13 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CB12 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT12 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CB11 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT11 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CB10 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT10 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CB9 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT9 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
