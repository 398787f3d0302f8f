<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.numFormatLabelNo1 = New System.Windows.Forms.NumericUpDown
        Me.cboFont2 = New System.Windows.Forms.ComboBox
        Me.cboFont1 = New System.Windows.Forms.ComboBox
        Me.numLogo1 = New System.Windows.Forms.NumericUpDown
        Me.numCoupon = New System.Windows.Forms.NumericUpDown
        Me.numExMessage2 = New System.Windows.Forms.NumericUpDown
        Me.cboForcedTare = New System.Windows.Forms.ComboBox
        Me.cboOpenPrice = New System.Windows.Forms.ComboBox
        Me.cboDateFlag = New System.Windows.Forms.ComboBox
        Me.cboSalesMode = New System.Windows.Forms.ComboBox
        Me.chkCoupon = New System.Windows.Forms.CheckBox
        Me.chkExMessage2 = New System.Windows.Forms.CheckBox
        Me.chkLogo1 = New System.Windows.Forms.CheckBox
        Me.chkFormatLabelNo1 = New System.Windows.Forms.CheckBox
        Me.chkDesc2 = New System.Windows.Forms.CheckBox
        Me.chkFont2 = New System.Windows.Forms.CheckBox
        Me.chkDesc1 = New System.Windows.Forms.CheckBox
        Me.chkFont1 = New System.Windows.Forms.CheckBox
        Me.chkMessage7 = New System.Windows.Forms.CheckBox
        Me.chkForcedTare = New System.Windows.Forms.CheckBox
        Me.chkOpenPrice = New System.Windows.Forms.CheckBox
        Me.chkPosCode = New System.Windows.Forms.CheckBox
        Me.chkShelfLife = New System.Windows.Forms.CheckBox
        Me.chkDateFlag = New System.Windows.Forms.CheckBox
        Me.chkTare = New System.Windows.Forms.CheckBox
        Me.chkUnitPrice = New System.Windows.Forms.CheckBox
        Me.chkSalesMode = New System.Windows.Forms.CheckBox
        Me.chkPlu_No = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lblMessage7 = New System.Windows.Forms.Label
        Me.cboFont3 = New System.Windows.Forms.ComboBox
        Me.chkDesc3 = New System.Windows.Forms.CheckBox
        Me.chkFont3 = New System.Windows.Forms.CheckBox
        Me.cboFont4 = New System.Windows.Forms.ComboBox
        Me.chkDesc4 = New System.Windows.Forms.CheckBox
        Me.chkFont4 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        CType(Me.numFormatLabelNo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCoupon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numExMessage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(11, 36)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(422, 20)
        Me.TextBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(439, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(19, 68)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(37, 20)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "253"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(64, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ASCII Field Delimiter Code (1-254)"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(260, 68)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(37, 20)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Text = "254"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(305, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(179, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "ASCII Record Delimiter Code (1-254)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboFont4)
        Me.Panel1.Controls.Add(Me.chkDesc4)
        Me.Panel1.Controls.Add(Me.chkFont4)
        Me.Panel1.Controls.Add(Me.cboFont3)
        Me.Panel1.Controls.Add(Me.chkDesc3)
        Me.Panel1.Controls.Add(Me.chkFont3)
        Me.Panel1.Controls.Add(Me.lblMessage7)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.numFormatLabelNo1)
        Me.Panel1.Controls.Add(Me.numLogo1)
        Me.Panel1.Controls.Add(Me.numCoupon)
        Me.Panel1.Controls.Add(Me.numExMessage2)
        Me.Panel1.Controls.Add(Me.cboForcedTare)
        Me.Panel1.Controls.Add(Me.cboOpenPrice)
        Me.Panel1.Controls.Add(Me.cboDateFlag)
        Me.Panel1.Controls.Add(Me.cboSalesMode)
        Me.Panel1.Controls.Add(Me.chkCoupon)
        Me.Panel1.Controls.Add(Me.chkExMessage2)
        Me.Panel1.Controls.Add(Me.chkLogo1)
        Me.Panel1.Controls.Add(Me.chkFormatLabelNo1)
        Me.Panel1.Controls.Add(Me.chkDesc2)
        Me.Panel1.Controls.Add(Me.chkFont2)
        Me.Panel1.Controls.Add(Me.chkDesc1)
        Me.Panel1.Controls.Add(Me.chkFont1)
        Me.Panel1.Controls.Add(Me.chkMessage7)
        Me.Panel1.Controls.Add(Me.chkForcedTare)
        Me.Panel1.Controls.Add(Me.chkOpenPrice)
        Me.Panel1.Controls.Add(Me.chkPosCode)
        Me.Panel1.Controls.Add(Me.chkShelfLife)
        Me.Panel1.Controls.Add(Me.chkDateFlag)
        Me.Panel1.Controls.Add(Me.chkTare)
        Me.Panel1.Controls.Add(Me.chkUnitPrice)
        Me.Panel1.Controls.Add(Me.chkSalesMode)
        Me.Panel1.Controls.Add(Me.chkPlu_No)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.cboFont2)
        Me.Panel1.Controls.Add(Me.cboFont1)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(11, 98)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(511, 272)
        Me.Panel1.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "PosCode"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "ShelfLife"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Tare"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "UnitPrice"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Plu_No"
        '
        'numFormatLabelNo1
        '
        Me.numFormatLabelNo1.Enabled = False
        Me.numFormatLabelNo1.Location = New System.Drawing.Point(392, 123)
        Me.numFormatLabelNo1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numFormatLabelNo1.Name = "numFormatLabelNo1"
        Me.numFormatLabelNo1.Size = New System.Drawing.Size(83, 20)
        Me.numFormatLabelNo1.TabIndex = 71
        '
        'cboFont2
        '
        Me.cboFont2.Enabled = False
        Me.cboFont2.FormattingEnabled = True
        Me.cboFont2.Items.AddRange(New Object() {"7", "6", "5", "4", "3", "2", "1"})
        Me.cboFont2.Location = New System.Drawing.Point(392, 51)
        Me.cboFont2.Name = "cboFont2"
        Me.cboFont2.Size = New System.Drawing.Size(83, 21)
        Me.cboFont2.TabIndex = 70
        Me.cboFont2.Text = "7"
        '
        'cboFont1
        '
        Me.cboFont1.Enabled = False
        Me.cboFont1.FormattingEnabled = True
        Me.cboFont1.Items.AddRange(New Object() {"7", "6", "5", "4", "3", "2", "1"})
        Me.cboFont1.Location = New System.Drawing.Point(392, 27)
        Me.cboFont1.Name = "cboFont1"
        Me.cboFont1.Size = New System.Drawing.Size(83, 21)
        Me.cboFont1.TabIndex = 69
        Me.cboFont1.Text = "7"
        '
        'numLogo1
        '
        Me.numLogo1.Enabled = False
        Me.numLogo1.Location = New System.Drawing.Point(392, 4)
        Me.numLogo1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numLogo1.Name = "numLogo1"
        Me.numLogo1.Size = New System.Drawing.Size(83, 20)
        Me.numLogo1.TabIndex = 68
        '
        'numCoupon
        '
        Me.numCoupon.Enabled = False
        Me.numCoupon.Location = New System.Drawing.Point(392, 194)
        Me.numCoupon.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.numCoupon.Name = "numCoupon"
        Me.numCoupon.Size = New System.Drawing.Size(83, 20)
        Me.numCoupon.TabIndex = 67
        '
        'numExMessage2
        '
        Me.numExMessage2.Enabled = False
        Me.numExMessage2.Location = New System.Drawing.Point(392, 171)
        Me.numExMessage2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.numExMessage2.Name = "numExMessage2"
        Me.numExMessage2.Size = New System.Drawing.Size(83, 20)
        Me.numExMessage2.TabIndex = 66
        '
        'cboForcedTare
        '
        Me.cboForcedTare.Enabled = False
        Me.cboForcedTare.FormattingEnabled = True
        Me.cboForcedTare.Items.AddRange(New Object() {"PLUM", "0 - Reference", "1 - Yes", "2 - No"})
        Me.cboForcedTare.Location = New System.Drawing.Point(125, 190)
        Me.cboForcedTare.Name = "cboForcedTare"
        Me.cboForcedTare.Size = New System.Drawing.Size(96, 21)
        Me.cboForcedTare.TabIndex = 64
        '
        'cboOpenPrice
        '
        Me.cboOpenPrice.Enabled = False
        Me.cboOpenPrice.FormattingEnabled = True
        Me.cboOpenPrice.Items.AddRange(New Object() {"0 - Reference", "1 - No", "2 - Yes"})
        Me.cboOpenPrice.Location = New System.Drawing.Point(125, 167)
        Me.cboOpenPrice.Name = "cboOpenPrice"
        Me.cboOpenPrice.Size = New System.Drawing.Size(96, 21)
        Me.cboOpenPrice.TabIndex = 63
        '
        'cboDateFlag
        '
        Me.cboDateFlag.Enabled = False
        Me.cboDateFlag.FormattingEnabled = True
        Me.cboDateFlag.Items.AddRange(New Object() {"0 - Reference", "1 - No Dates", "2 - Pack Date", "3 - Sell By", "4 - Both Dates"})
        Me.cboDateFlag.Location = New System.Drawing.Point(125, 102)
        Me.cboDateFlag.Name = "cboDateFlag"
        Me.cboDateFlag.Size = New System.Drawing.Size(96, 21)
        Me.cboDateFlag.TabIndex = 62
        '
        'cboSalesMode
        '
        Me.cboSalesMode.Enabled = False
        Me.cboSalesMode.FormattingEnabled = True
        Me.cboSalesMode.Items.AddRange(New Object() {"PLUM", "0 - Weighed", "1 - Fixed Price", "2 - Both"})
        Me.cboSalesMode.Location = New System.Drawing.Point(125, 31)
        Me.cboSalesMode.Name = "cboSalesMode"
        Me.cboSalesMode.Size = New System.Drawing.Size(96, 21)
        Me.cboSalesMode.TabIndex = 61
        '
        'chkCoupon
        '
        Me.chkCoupon.AutoSize = True
        Me.chkCoupon.Location = New System.Drawing.Point(275, 197)
        Me.chkCoupon.Name = "chkCoupon"
        Me.chkCoupon.Size = New System.Drawing.Size(63, 17)
        Me.chkCoupon.TabIndex = 60
        Me.chkCoupon.Text = "Coupon"
        Me.chkCoupon.UseVisualStyleBackColor = True
        '
        'chkExMessage2
        '
        Me.chkExMessage2.AutoSize = True
        Me.chkExMessage2.Location = New System.Drawing.Point(275, 174)
        Me.chkExMessage2.Name = "chkExMessage2"
        Me.chkExMessage2.Size = New System.Drawing.Size(87, 17)
        Me.chkExMessage2.TabIndex = 59
        Me.chkExMessage2.Text = "ExMessage2"
        Me.chkExMessage2.UseVisualStyleBackColor = True
        '
        'chkLogo1
        '
        Me.chkLogo1.AutoSize = True
        Me.chkLogo1.Location = New System.Drawing.Point(275, 7)
        Me.chkLogo1.Name = "chkLogo1"
        Me.chkLogo1.Size = New System.Drawing.Size(56, 17)
        Me.chkLogo1.TabIndex = 58
        Me.chkLogo1.Text = "Logo1"
        Me.chkLogo1.UseVisualStyleBackColor = True
        '
        'chkFormatLabelNo1
        '
        Me.chkFormatLabelNo1.AutoSize = True
        Me.chkFormatLabelNo1.Location = New System.Drawing.Point(275, 126)
        Me.chkFormatLabelNo1.Name = "chkFormatLabelNo1"
        Me.chkFormatLabelNo1.Size = New System.Drawing.Size(104, 17)
        Me.chkFormatLabelNo1.TabIndex = 57
        Me.chkFormatLabelNo1.Text = "FormatLabelNo1"
        Me.chkFormatLabelNo1.UseVisualStyleBackColor = True
        '
        'chkDesc2
        '
        Me.chkDesc2.AutoSize = True
        Me.chkDesc2.Location = New System.Drawing.Point(275, 55)
        Me.chkDesc2.Name = "chkDesc2"
        Me.chkDesc2.Size = New System.Drawing.Size(57, 17)
        Me.chkDesc2.TabIndex = 56
        Me.chkDesc2.Text = "Desc2"
        Me.chkDesc2.UseVisualStyleBackColor = True
        '
        'chkFont2
        '
        Me.chkFont2.AutoSize = True
        Me.chkFont2.Enabled = False
        Me.chkFont2.Location = New System.Drawing.Point(338, 55)
        Me.chkFont2.Name = "chkFont2"
        Me.chkFont2.Size = New System.Drawing.Size(53, 17)
        Me.chkFont2.TabIndex = 55
        Me.chkFont2.Text = "Font2"
        Me.chkFont2.UseVisualStyleBackColor = True
        '
        'chkDesc1
        '
        Me.chkDesc1.AutoSize = True
        Me.chkDesc1.Location = New System.Drawing.Point(275, 31)
        Me.chkDesc1.Name = "chkDesc1"
        Me.chkDesc1.Size = New System.Drawing.Size(57, 17)
        Me.chkDesc1.TabIndex = 54
        Me.chkDesc1.Text = "Desc1"
        Me.chkDesc1.UseVisualStyleBackColor = True
        '
        'chkFont1
        '
        Me.chkFont1.AutoSize = True
        Me.chkFont1.Enabled = False
        Me.chkFont1.Location = New System.Drawing.Point(338, 31)
        Me.chkFont1.Name = "chkFont1"
        Me.chkFont1.Size = New System.Drawing.Size(53, 17)
        Me.chkFont1.TabIndex = 53
        Me.chkFont1.Text = "Font1"
        Me.chkFont1.UseVisualStyleBackColor = True
        '
        'chkMessage7
        '
        Me.chkMessage7.AutoSize = True
        Me.chkMessage7.Location = New System.Drawing.Point(275, 148)
        Me.chkMessage7.Name = "chkMessage7"
        Me.chkMessage7.Size = New System.Drawing.Size(87, 17)
        Me.chkMessage7.TabIndex = 52
        Me.chkMessage7.Text = "ExMessage1"
        Me.chkMessage7.UseVisualStyleBackColor = True
        '
        'chkForcedTare
        '
        Me.chkForcedTare.AutoSize = True
        Me.chkForcedTare.Location = New System.Drawing.Point(10, 194)
        Me.chkForcedTare.Name = "chkForcedTare"
        Me.chkForcedTare.Size = New System.Drawing.Size(81, 17)
        Me.chkForcedTare.TabIndex = 51
        Me.chkForcedTare.Text = "ForcedTare"
        Me.chkForcedTare.UseVisualStyleBackColor = True
        '
        'chkOpenPrice
        '
        Me.chkOpenPrice.AutoSize = True
        Me.chkOpenPrice.Location = New System.Drawing.Point(10, 171)
        Me.chkOpenPrice.Name = "chkOpenPrice"
        Me.chkOpenPrice.Size = New System.Drawing.Size(76, 17)
        Me.chkOpenPrice.TabIndex = 50
        Me.chkOpenPrice.Text = "OpenPrice"
        Me.chkOpenPrice.UseVisualStyleBackColor = True
        '
        'chkPosCode
        '
        Me.chkPosCode.AutoSize = True
        Me.chkPosCode.Checked = True
        Me.chkPosCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosCode.Enabled = False
        Me.chkPosCode.Location = New System.Drawing.Point(10, 148)
        Me.chkPosCode.Name = "chkPosCode"
        Me.chkPosCode.Size = New System.Drawing.Size(15, 14)
        Me.chkPosCode.TabIndex = 49
        Me.chkPosCode.UseVisualStyleBackColor = True
        '
        'chkShelfLife
        '
        Me.chkShelfLife.AutoSize = True
        Me.chkShelfLife.Checked = True
        Me.chkShelfLife.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShelfLife.Enabled = False
        Me.chkShelfLife.Location = New System.Drawing.Point(10, 125)
        Me.chkShelfLife.Name = "chkShelfLife"
        Me.chkShelfLife.Size = New System.Drawing.Size(15, 14)
        Me.chkShelfLife.TabIndex = 48
        Me.chkShelfLife.UseVisualStyleBackColor = True
        '
        'chkDateFlag
        '
        Me.chkDateFlag.AutoSize = True
        Me.chkDateFlag.Location = New System.Drawing.Point(10, 102)
        Me.chkDateFlag.Name = "chkDateFlag"
        Me.chkDateFlag.Size = New System.Drawing.Size(69, 17)
        Me.chkDateFlag.TabIndex = 47
        Me.chkDateFlag.Text = "DateFlag"
        Me.chkDateFlag.UseVisualStyleBackColor = True
        '
        'chkTare
        '
        Me.chkTare.AutoSize = True
        Me.chkTare.Checked = True
        Me.chkTare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTare.Enabled = False
        Me.chkTare.Location = New System.Drawing.Point(10, 79)
        Me.chkTare.Name = "chkTare"
        Me.chkTare.Size = New System.Drawing.Size(15, 14)
        Me.chkTare.TabIndex = 46
        Me.chkTare.UseVisualStyleBackColor = True
        '
        'chkUnitPrice
        '
        Me.chkUnitPrice.AutoSize = True
        Me.chkUnitPrice.Checked = True
        Me.chkUnitPrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnitPrice.Enabled = False
        Me.chkUnitPrice.Location = New System.Drawing.Point(10, 56)
        Me.chkUnitPrice.Name = "chkUnitPrice"
        Me.chkUnitPrice.Size = New System.Drawing.Size(15, 14)
        Me.chkUnitPrice.TabIndex = 45
        Me.chkUnitPrice.UseVisualStyleBackColor = True
        '
        'chkSalesMode
        '
        Me.chkSalesMode.AutoSize = True
        Me.chkSalesMode.Location = New System.Drawing.Point(10, 33)
        Me.chkSalesMode.Name = "chkSalesMode"
        Me.chkSalesMode.Size = New System.Drawing.Size(79, 17)
        Me.chkSalesMode.TabIndex = 44
        Me.chkSalesMode.Text = "SalesMode"
        Me.chkSalesMode.UseVisualStyleBackColor = True
        '
        'chkPlu_No
        '
        Me.chkPlu_No.AutoSize = True
        Me.chkPlu_No.Checked = True
        Me.chkPlu_No.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlu_No.Enabled = False
        Me.chkPlu_No.Location = New System.Drawing.Point(10, 10)
        Me.chkPlu_No.Name = "chkPlu_No"
        Me.chkPlu_No.Size = New System.Drawing.Size(15, 14)
        Me.chkPlu_No.TabIndex = 43
        Me.chkPlu_No.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(215, 230)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 31)
        Me.Button2.TabIndex = 42
        Me.Button2.Text = "Convert"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(523, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'lblMessage7
        '
        Me.lblMessage7.AutoSize = True
        Me.lblMessage7.Enabled = False
        Me.lblMessage7.Location = New System.Drawing.Point(396, 151)
        Me.lblMessage7.Name = "lblMessage7"
        Me.lblMessage7.Size = New System.Drawing.Size(61, 13)
        Me.lblMessage7.TabIndex = 77
        Me.lblMessage7.Text = "Match PLU"
        '
        'cboFont3
        '
        Me.cboFont3.Enabled = False
        Me.cboFont3.FormattingEnabled = True
        Me.cboFont3.Items.AddRange(New Object() {"7", "6", "5", "4", "3", "2", "1"})
        Me.cboFont3.Location = New System.Drawing.Point(392, 75)
        Me.cboFont3.Name = "cboFont3"
        Me.cboFont3.Size = New System.Drawing.Size(83, 21)
        Me.cboFont3.TabIndex = 80
        Me.cboFont3.Text = "7"
        '
        'chkDesc3
        '
        Me.chkDesc3.AutoSize = True
        Me.chkDesc3.Location = New System.Drawing.Point(275, 79)
        Me.chkDesc3.Name = "chkDesc3"
        Me.chkDesc3.Size = New System.Drawing.Size(57, 17)
        Me.chkDesc3.TabIndex = 79
        Me.chkDesc3.Text = "Desc3"
        Me.chkDesc3.UseVisualStyleBackColor = True
        '
        'chkFont3
        '
        Me.chkFont3.AutoSize = True
        Me.chkFont3.Enabled = False
        Me.chkFont3.Location = New System.Drawing.Point(338, 79)
        Me.chkFont3.Name = "chkFont3"
        Me.chkFont3.Size = New System.Drawing.Size(53, 17)
        Me.chkFont3.TabIndex = 78
        Me.chkFont3.Text = "Font3"
        Me.chkFont3.UseVisualStyleBackColor = True
        '
        'cboFont4
        '
        Me.cboFont4.Enabled = False
        Me.cboFont4.FormattingEnabled = True
        Me.cboFont4.Items.AddRange(New Object() {"7", "6", "5", "4", "3", "2", "1"})
        Me.cboFont4.Location = New System.Drawing.Point(392, 99)
        Me.cboFont4.Name = "cboFont4"
        Me.cboFont4.Size = New System.Drawing.Size(83, 21)
        Me.cboFont4.TabIndex = 83
        Me.cboFont4.Text = "7"
        '
        'chkDesc4
        '
        Me.chkDesc4.AutoSize = True
        Me.chkDesc4.Location = New System.Drawing.Point(275, 103)
        Me.chkDesc4.Name = "chkDesc4"
        Me.chkDesc4.Size = New System.Drawing.Size(57, 17)
        Me.chkDesc4.TabIndex = 82
        Me.chkDesc4.Text = "Desc4"
        Me.chkDesc4.UseVisualStyleBackColor = True
        '
        'chkFont4
        '
        Me.chkFont4.AutoSize = True
        Me.chkFont4.Enabled = False
        Me.chkFont4.Location = New System.Drawing.Point(338, 103)
        Me.chkFont4.Name = "chkFont4"
        Me.chkFont4.Size = New System.Drawing.Size(53, 17)
        Me.chkFont4.TabIndex = 81
        Me.chkFont4.Text = "Font4"
        Me.chkFont4.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 372)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Plum to SLP Converter"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.numFormatLabelNo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCoupon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numExMessage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numFormatLabelNo1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboFont2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFont1 As System.Windows.Forms.ComboBox
    Friend WithEvents numLogo1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCoupon As System.Windows.Forms.NumericUpDown
    Friend WithEvents numExMessage2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboForcedTare As System.Windows.Forms.ComboBox
    Friend WithEvents cboOpenPrice As System.Windows.Forms.ComboBox
    Friend WithEvents cboDateFlag As System.Windows.Forms.ComboBox
    Friend WithEvents cboSalesMode As System.Windows.Forms.ComboBox
    Friend WithEvents chkCoupon As System.Windows.Forms.CheckBox
    Friend WithEvents chkExMessage2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogo1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFormatLabelNo1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesc2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFont2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesc1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFont1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMessage7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkForcedTare As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenPrice As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosCode As System.Windows.Forms.CheckBox
    Friend WithEvents chkShelfLife As System.Windows.Forms.CheckBox
    Friend WithEvents chkDateFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkTare As System.Windows.Forms.CheckBox
    Friend WithEvents chkUnitPrice As System.Windows.Forms.CheckBox
    Friend WithEvents chkSalesMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlu_No As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMessage7 As System.Windows.Forms.Label
    Friend WithEvents cboFont4 As System.Windows.Forms.ComboBox
    Friend WithEvents chkDesc4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFont4 As System.Windows.Forms.CheckBox
    Friend WithEvents cboFont3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkDesc3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFont3 As System.Windows.Forms.CheckBox

End Class
