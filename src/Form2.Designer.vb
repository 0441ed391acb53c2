<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.labCount = New System.Windows.Forms.Label()
        Me.panFx = New System.Windows.Forms.Panel()
        Me.fxForward = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.fxForwardDeltaAmount = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.fxForwardDelta = New System.Windows.Forms.TextBox()
        Me.fxSpotDeltaAmount = New System.Windows.Forms.TextBox()
        Me.fxDelta = New System.Windows.Forms.TextBox()
        Me.fxMarketValue = New System.Windows.Forms.TextBox()
        Me.fxPrice = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.panFutures = New System.Windows.Forms.Panel()
        Me.fuDeltaContracts = New System.Windows.Forms.TextBox()
        Me.fuDelta = New System.Windows.Forms.TextBox()
        Me.fuMarketValue = New System.Windows.Forms.TextBox()
        Me.fuPrice = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.labSett = New System.Windows.Forms.Label()
        Me.labNSett = New System.Windows.Forms.Label()
        Me.labnExp = New System.Windows.Forms.Label()
        Me.radSettlement = New System.Windows.Forms.RadioButton()
        Me.labExpiry = New System.Windows.Forms.Label()
        Me.radExpiry = New System.Windows.Forms.RadioButton()
        Me.labToday = New System.Windows.Forms.Label()
        Me.radToday = New System.Windows.Forms.RadioButton()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.txtQ = New System.Windows.Forms.TextBox()
        Me.txtVol = New System.Windows.Forms.TextBox()
        Me.txtD = New System.Windows.Forms.TextBox()
        Me.txtR = New System.Windows.Forms.TextBox()
        Me.labQ = New System.Windows.Forms.Label()
        Me.labVol = New System.Windows.Forms.Label()
        Me.labD = New System.Windows.Forms.Label()
        Me.labR = New System.Windows.Forms.Label()
        Me.groBuySell = New System.Windows.Forms.GroupBox()
        Me.radSell = New System.Windows.Forms.RadioButton()
        Me.radBuy = New System.Windows.Forms.RadioButton()
        Me.GroPutCall = New System.Windows.Forms.GroupBox()
        Me.radPut = New System.Windows.Forms.RadioButton()
        Me.radCall = New System.Windows.Forms.RadioButton()
        Me.groDom_Fgn = New System.Windows.Forms.GroupBox()
        Me.radFgn_Dom = New System.Windows.Forms.RadioButton()
        Me.radDom_Fgn = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.eqPrice = New System.Windows.Forms.TextBox()
        Me.eqMarketValue = New System.Windows.Forms.TextBox()
        Me.eqDelta = New System.Windows.Forms.TextBox()
        Me.eqDeltaShares = New System.Windows.Forms.TextBox()
        Me.eqF = New System.Windows.Forms.TextBox()
        Me.panEquity = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Clone2 = New System.Windows.Forms.Button()
        Me.labSpot = New System.Windows.Forms.Label()
        Me.labStrike = New System.Windows.Forms.Label()
        Me.txtSpot = New System.Windows.Forms.TextBox()
        Me.txtStrike = New System.Windows.Forms.TextBox()
        Me.labExpiryDays = New System.Windows.Forms.Label()
        Me.labSettleDays = New System.Windows.Forms.Label()
        Me.panFx.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panFutures.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groBuySell.SuspendLayout()
        Me.GroPutCall.SuspendLayout()
        Me.groDom_Fgn.SuspendLayout()
        Me.panEquity.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labCount
        '
        Me.labCount.AutoSize = True
        Me.labCount.BackColor = System.Drawing.Color.Transparent
        Me.labCount.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.labCount.Location = New System.Drawing.Point(329, 19)
        Me.labCount.Name = "labCount"
        Me.labCount.Size = New System.Drawing.Size(72, 20)
        Me.labCount.TabIndex = 32
        Me.labCount.Text = "labCount"
        '
        'panFx
        '
        Me.panFx.Controls.Add(Me.fxForward)
        Me.panFx.Controls.Add(Me.Label17)
        Me.panFx.Controls.Add(Me.fxForwardDeltaAmount)
        Me.panFx.Controls.Add(Me.Label16)
        Me.panFx.Controls.Add(Me.fxForwardDelta)
        Me.panFx.Controls.Add(Me.fxSpotDeltaAmount)
        Me.panFx.Controls.Add(Me.fxDelta)
        Me.panFx.Controls.Add(Me.fxMarketValue)
        Me.panFx.Controls.Add(Me.fxPrice)
        Me.panFx.Controls.Add(Me.Label7)
        Me.panFx.Controls.Add(Me.Label12)
        Me.panFx.Controls.Add(Me.Label13)
        Me.panFx.Controls.Add(Me.Label14)
        Me.panFx.Controls.Add(Me.Label15)
        Me.panFx.Controls.Add(Me.PictureBox3)
        Me.panFx.Location = New System.Drawing.Point(1828, 9)
        Me.panFx.Name = "panFx"
        Me.panFx.Size = New System.Drawing.Size(489, 699)
        Me.panFx.TabIndex = 11
        '
        'fxForward
        '
        Me.fxForward.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxForward.Location = New System.Drawing.Point(247, 629)
        Me.fxForward.Name = "fxForward"
        Me.fxForward.Size = New System.Drawing.Size(160, 31)
        Me.fxForward.TabIndex = 57
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label17.Location = New System.Drawing.Point(46, 624)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 28)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "Forward"
        '
        'fxForwardDeltaAmount
        '
        Me.fxForwardDeltaAmount.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxForwardDeltaAmount.Location = New System.Drawing.Point(247, 599)
        Me.fxForwardDeltaAmount.Name = "fxForwardDeltaAmount"
        Me.fxForwardDeltaAmount.Size = New System.Drawing.Size(160, 31)
        Me.fxForwardDeltaAmount.TabIndex = 55
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label16.Location = New System.Drawing.Point(46, 594)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 28)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Fgn Fwd Delta Amt"
        '
        'fxForwardDelta
        '
        Me.fxForwardDelta.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxForwardDelta.Location = New System.Drawing.Point(247, 569)
        Me.fxForwardDelta.Name = "fxForwardDelta"
        Me.fxForwardDelta.Size = New System.Drawing.Size(160, 31)
        Me.fxForwardDelta.TabIndex = 53
        '
        'fxSpotDeltaAmount
        '
        Me.fxSpotDeltaAmount.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxSpotDeltaAmount.Location = New System.Drawing.Point(247, 539)
        Me.fxSpotDeltaAmount.Name = "fxSpotDeltaAmount"
        Me.fxSpotDeltaAmount.Size = New System.Drawing.Size(160, 31)
        Me.fxSpotDeltaAmount.TabIndex = 52
        '
        'fxDelta
        '
        Me.fxDelta.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxDelta.Location = New System.Drawing.Point(247, 509)
        Me.fxDelta.Name = "fxDelta"
        Me.fxDelta.Size = New System.Drawing.Size(160, 31)
        Me.fxDelta.TabIndex = 51
        '
        'fxMarketValue
        '
        Me.fxMarketValue.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxMarketValue.Location = New System.Drawing.Point(247, 479)
        Me.fxMarketValue.Name = "fxMarketValue"
        Me.fxMarketValue.Size = New System.Drawing.Size(160, 31)
        Me.fxMarketValue.TabIndex = 50
        '
        'fxPrice
        '
        Me.fxPrice.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fxPrice.Location = New System.Drawing.Point(247, 449)
        Me.fxPrice.Name = "fxPrice"
        Me.fxPrice.Size = New System.Drawing.Size(160, 31)
        Me.fxPrice.TabIndex = 49
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label7.Location = New System.Drawing.Point(46, 564)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 28)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Fgn Fwd Delta"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label12.Location = New System.Drawing.Point(46, 534)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(185, 28)
        Me.Label12.TabIndex = 47
        Me.Label12.Text = "Fgn Spot Delta Amt"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label13.Location = New System.Drawing.Point(46, 504)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 28)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "Fgn Spot Delta"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label14.Location = New System.Drawing.Point(46, 474)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 28)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Mkt Value Dom"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label15.Location = New System.Drawing.Point(46, 444)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 28)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Price"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources._3dBeige
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(475, 700)
        Me.PictureBox3.TabIndex = 58
        Me.PictureBox3.TabStop = False
        '
        'panFutures
        '
        Me.panFutures.Controls.Add(Me.fuDeltaContracts)
        Me.panFutures.Controls.Add(Me.fuDelta)
        Me.panFutures.Controls.Add(Me.fuMarketValue)
        Me.panFutures.Controls.Add(Me.fuPrice)
        Me.panFutures.Controls.Add(Me.Label8)
        Me.panFutures.Controls.Add(Me.Label9)
        Me.panFutures.Controls.Add(Me.Label10)
        Me.panFutures.Controls.Add(Me.Label11)
        Me.panFutures.Controls.Add(Me.PictureBox2)
        Me.panFutures.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.panFutures.Location = New System.Drawing.Point(1000, 0)
        Me.panFutures.Name = "panFutures"
        Me.panFutures.Size = New System.Drawing.Size(497, 692)
        Me.panFutures.TabIndex = 40
        '
        'fuDeltaContracts
        '
        Me.fuDeltaContracts.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fuDeltaContracts.Location = New System.Drawing.Point(197, 568)
        Me.fuDeltaContracts.Name = "fuDeltaContracts"
        Me.fuDeltaContracts.Size = New System.Drawing.Size(160, 31)
        Me.fuDeltaContracts.TabIndex = 52
        '
        'fuDelta
        '
        Me.fuDelta.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fuDelta.Location = New System.Drawing.Point(197, 538)
        Me.fuDelta.Name = "fuDelta"
        Me.fuDelta.Size = New System.Drawing.Size(160, 31)
        Me.fuDelta.TabIndex = 51
        '
        'fuMarketValue
        '
        Me.fuMarketValue.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fuMarketValue.Location = New System.Drawing.Point(197, 508)
        Me.fuMarketValue.Name = "fuMarketValue"
        Me.fuMarketValue.Size = New System.Drawing.Size(160, 31)
        Me.fuMarketValue.TabIndex = 50
        '
        'fuPrice
        '
        Me.fuPrice.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.fuPrice.Location = New System.Drawing.Point(197, 478)
        Me.fuPrice.Name = "fuPrice"
        Me.fuPrice.Size = New System.Drawing.Size(160, 31)
        Me.fuPrice.TabIndex = 49
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label8.Location = New System.Drawing.Point(27, 568)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 28)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Delta Contracts"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label9.Location = New System.Drawing.Point(27, 538)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 28)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Delta"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label10.Location = New System.Drawing.Point(27, 510)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 28)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Mkt Value"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label11.Location = New System.Drawing.Point(27, 478)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 28)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Price"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources._3dGreen1
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(475, 700)
        Me.PictureBox2.TabIndex = 53
        Me.PictureBox2.TabStop = False
        '
        'cboType
        '
        Me.cboType.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(25, 19)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(115, 33)
        Me.cboType.TabIndex = 42
        '
        'labSett
        '
        Me.labSett.AutoSize = True
        Me.labSett.BackColor = System.Drawing.Color.Transparent
        Me.labSett.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.labSett.Location = New System.Drawing.Point(19, 197)
        Me.labSett.Name = "labSett"
        Me.labSett.Size = New System.Drawing.Size(72, 25)
        Me.labSett.TabIndex = 50
        Me.labSett.Text = "labSett"
        '
        'labNSett
        '
        Me.labNSett.AutoSize = True
        Me.labNSett.BackColor = System.Drawing.Color.Transparent
        Me.labNSett.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.labNSett.Location = New System.Drawing.Point(173, 484)
        Me.labNSett.Name = "labNSett"
        Me.labNSett.Size = New System.Drawing.Size(53, 23)
        Me.labNSett.TabIndex = 49
        Me.labNSett.Text = "nSett"
        Me.labNSett.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labnExp
        '
        Me.labnExp.AutoSize = True
        Me.labnExp.BackColor = System.Drawing.Color.Transparent
        Me.labnExp.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.labnExp.Location = New System.Drawing.Point(173, 453)
        Me.labnExp.Name = "labnExp"
        Me.labnExp.Size = New System.Drawing.Size(49, 23)
        Me.labnExp.TabIndex = 48
        Me.labnExp.Text = "nExp"
        Me.labnExp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'radSettlement
        '
        Me.radSettlement.AutoSize = True
        Me.radSettlement.BackColor = System.Drawing.Color.Transparent
        Me.radSettlement.Location = New System.Drawing.Point(23, 174)
        Me.radSettlement.Name = "radSettlement"
        Me.radSettlement.Size = New System.Drawing.Size(102, 24)
        Me.radSettlement.TabIndex = 47
        Me.radSettlement.TabStop = True
        Me.radSettlement.Text = "Settlement"
        Me.radSettlement.UseVisualStyleBackColor = False
        '
        'labExpiry
        '
        Me.labExpiry.AutoSize = True
        Me.labExpiry.BackColor = System.Drawing.Color.Transparent
        Me.labExpiry.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.labExpiry.Location = New System.Drawing.Point(19, 146)
        Me.labExpiry.Name = "labExpiry"
        Me.labExpiry.Size = New System.Drawing.Size(92, 25)
        Me.labExpiry.TabIndex = 46
        Me.labExpiry.Text = "labExpiry"
        '
        'radExpiry
        '
        Me.radExpiry.AutoSize = True
        Me.radExpiry.BackColor = System.Drawing.Color.Transparent
        Me.radExpiry.Location = New System.Drawing.Point(25, 124)
        Me.radExpiry.Name = "radExpiry"
        Me.radExpiry.Size = New System.Drawing.Size(70, 24)
        Me.radExpiry.TabIndex = 45
        Me.radExpiry.TabStop = True
        Me.radExpiry.Text = "Expiry"
        Me.radExpiry.UseVisualStyleBackColor = False
        '
        'labToday
        '
        Me.labToday.AutoSize = True
        Me.labToday.BackColor = System.Drawing.Color.Transparent
        Me.labToday.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.labToday.Location = New System.Drawing.Point(19, 96)
        Me.labToday.Name = "labToday"
        Me.labToday.Size = New System.Drawing.Size(89, 25)
        Me.labToday.TabIndex = 44
        Me.labToday.Text = "labToday"
        '
        'radToday
        '
        Me.radToday.AutoSize = True
        Me.radToday.BackColor = System.Drawing.Color.Transparent
        Me.radToday.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.radToday.Location = New System.Drawing.Point(23, 69)
        Me.radToday.Name = "radToday"
        Me.radToday.Size = New System.Drawing.Size(70, 24)
        Me.radToday.TabIndex = 41
        Me.radToday.TabStop = True
        Me.radToday.Text = "Today"
        Me.radToday.UseVisualStyleBackColor = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.MonthCalendar1.Location = New System.Drawing.Point(139, 54)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 51
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'txtQ
        '
        Me.txtQ.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtQ.Location = New System.Drawing.Point(139, 408)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.Size = New System.Drawing.Size(100, 31)
        Me.txtQ.TabIndex = 67
        '
        'txtVol
        '
        Me.txtVol.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtVol.Location = New System.Drawing.Point(139, 378)
        Me.txtVol.Name = "txtVol"
        Me.txtVol.Size = New System.Drawing.Size(100, 31)
        Me.txtVol.TabIndex = 66
        '
        'txtD
        '
        Me.txtD.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtD.Location = New System.Drawing.Point(139, 348)
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(100, 31)
        Me.txtD.TabIndex = 65
        '
        'txtR
        '
        Me.txtR.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtR.Location = New System.Drawing.Point(139, 318)
        Me.txtR.Name = "txtR"
        Me.txtR.Size = New System.Drawing.Size(100, 31)
        Me.txtR.TabIndex = 64
        '
        'labQ
        '
        Me.labQ.AutoSize = True
        Me.labQ.BackColor = System.Drawing.Color.Transparent
        Me.labQ.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labQ.Location = New System.Drawing.Point(19, 407)
        Me.labQ.Name = "labQ"
        Me.labQ.Size = New System.Drawing.Size(88, 28)
        Me.labQ.TabIndex = 73
        Me.labQ.Text = "Quantity"
        '
        'labVol
        '
        Me.labVol.AutoSize = True
        Me.labVol.BackColor = System.Drawing.Color.Transparent
        Me.labVol.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labVol.Location = New System.Drawing.Point(22, 377)
        Me.labVol.Name = "labVol"
        Me.labVol.Size = New System.Drawing.Size(61, 28)
        Me.labVol.TabIndex = 72
        Me.labVol.Text = "Vol %"
        '
        'labD
        '
        Me.labD.AutoSize = True
        Me.labD.BackColor = System.Drawing.Color.Transparent
        Me.labD.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labD.Location = New System.Drawing.Point(19, 347)
        Me.labD.Name = "labD"
        Me.labD.Size = New System.Drawing.Size(110, 28)
        Me.labD.TabIndex = 71
        Me.labD.Text = "Div Yield %"
        '
        'labR
        '
        Me.labR.AutoSize = True
        Me.labR.BackColor = System.Drawing.Color.Transparent
        Me.labR.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labR.Location = New System.Drawing.Point(19, 317)
        Me.labR.Name = "labR"
        Me.labR.Size = New System.Drawing.Size(100, 28)
        Me.labR.TabIndex = 70
        Me.labR.Text = "Int Rate %"
        '
        'groBuySell
        '
        Me.groBuySell.BackColor = System.Drawing.Color.Transparent
        Me.groBuySell.Controls.Add(Me.radSell)
        Me.groBuySell.Controls.Add(Me.radBuy)
        Me.groBuySell.Location = New System.Drawing.Point(257, 261)
        Me.groBuySell.Name = "groBuySell"
        Me.groBuySell.Size = New System.Drawing.Size(160, 81)
        Me.groBuySell.TabIndex = 75
        Me.groBuySell.TabStop = False
        '
        'radSell
        '
        Me.radSell.AutoSize = True
        Me.radSell.BackColor = System.Drawing.Color.Transparent
        Me.radSell.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.radSell.Location = New System.Drawing.Point(10, 43)
        Me.radSell.Name = "radSell"
        Me.radSell.Size = New System.Drawing.Size(67, 32)
        Me.radSell.TabIndex = 82
        Me.radSell.TabStop = True
        Me.radSell.Text = "Sell"
        Me.radSell.UseVisualStyleBackColor = False
        '
        'radBuy
        '
        Me.radBuy.AutoSize = True
        Me.radBuy.BackColor = System.Drawing.Color.Transparent
        Me.radBuy.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.radBuy.Location = New System.Drawing.Point(10, 12)
        Me.radBuy.Name = "radBuy"
        Me.radBuy.Size = New System.Drawing.Size(69, 32)
        Me.radBuy.TabIndex = 81
        Me.radBuy.TabStop = True
        Me.radBuy.Text = "Buy"
        Me.radBuy.UseVisualStyleBackColor = False
        '
        'GroPutCall
        '
        Me.GroPutCall.BackColor = System.Drawing.Color.Transparent
        Me.GroPutCall.Controls.Add(Me.radPut)
        Me.GroPutCall.Controls.Add(Me.radCall)
        Me.GroPutCall.Location = New System.Drawing.Point(257, 336)
        Me.GroPutCall.Name = "GroPutCall"
        Me.GroPutCall.Size = New System.Drawing.Size(160, 73)
        Me.GroPutCall.TabIndex = 76
        Me.GroPutCall.TabStop = False
        '
        'radPut
        '
        Me.radPut.AutoSize = True
        Me.radPut.BackColor = System.Drawing.Color.Transparent
        Me.radPut.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.radPut.Location = New System.Drawing.Point(10, 39)
        Me.radPut.Name = "radPut"
        Me.radPut.Size = New System.Drawing.Size(65, 32)
        Me.radPut.TabIndex = 16
        Me.radPut.TabStop = True
        Me.radPut.Text = "Put"
        Me.radPut.UseVisualStyleBackColor = False
        '
        'radCall
        '
        Me.radCall.AutoSize = True
        Me.radCall.BackColor = System.Drawing.Color.Transparent
        Me.radCall.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.radCall.Location = New System.Drawing.Point(10, 12)
        Me.radCall.Name = "radCall"
        Me.radCall.Size = New System.Drawing.Size(68, 32)
        Me.radCall.TabIndex = 15
        Me.radCall.TabStop = True
        Me.radCall.Text = "Call"
        Me.radCall.UseVisualStyleBackColor = False
        '
        'groDom_Fgn
        '
        Me.groDom_Fgn.BackColor = System.Drawing.Color.Transparent
        Me.groDom_Fgn.Controls.Add(Me.radFgn_Dom)
        Me.groDom_Fgn.Controls.Add(Me.radDom_Fgn)
        Me.groDom_Fgn.Location = New System.Drawing.Point(257, 431)
        Me.groDom_Fgn.Name = "groDom_Fgn"
        Me.groDom_Fgn.Size = New System.Drawing.Size(160, 78)
        Me.groDom_Fgn.TabIndex = 77
        Me.groDom_Fgn.TabStop = False
        '
        'radFgn_Dom
        '
        Me.radFgn_Dom.AutoSize = True
        Me.radFgn_Dom.BackColor = System.Drawing.Color.Transparent
        Me.radFgn_Dom.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.radFgn_Dom.Location = New System.Drawing.Point(14, 38)
        Me.radFgn_Dom.Name = "radFgn_Dom"
        Me.radFgn_Dom.Size = New System.Drawing.Size(121, 32)
        Me.radFgn_Dom.TabIndex = 31
        Me.radFgn_Dom.TabStop = True
        Me.radFgn_Dom.Text = "Fgn/Dom"
        Me.radFgn_Dom.UseVisualStyleBackColor = False
        '
        'radDom_Fgn
        '
        Me.radDom_Fgn.AutoSize = True
        Me.radDom_Fgn.BackColor = System.Drawing.Color.Transparent
        Me.radDom_Fgn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.radDom_Fgn.Location = New System.Drawing.Point(14, 9)
        Me.radDom_Fgn.Name = "radDom_Fgn"
        Me.radDom_Fgn.Size = New System.Drawing.Size(121, 32)
        Me.radDom_Fgn.TabIndex = 30
        Me.radDom_Fgn.TabStop = True
        Me.radDom_Fgn.Text = "Dom/Fgn"
        Me.radDom_Fgn.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label6.Location = New System.Drawing.Point(73, 500)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 28)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Price"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label5.Location = New System.Drawing.Point(76, 529)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 28)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Mkt Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label4.Location = New System.Drawing.Point(76, 557)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 28)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Delta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label3.Location = New System.Drawing.Point(73, 582)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 28)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Delta Shares"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.Label2.Location = New System.Drawing.Point(73, 610)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 28)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Forward"
        '
        'eqPrice
        '
        Me.eqPrice.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.eqPrice.Location = New System.Drawing.Point(235, 494)
        Me.eqPrice.Name = "eqPrice"
        Me.eqPrice.Size = New System.Drawing.Size(160, 31)
        Me.eqPrice.TabIndex = 50
        '
        'eqMarketValue
        '
        Me.eqMarketValue.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.eqMarketValue.Location = New System.Drawing.Point(235, 524)
        Me.eqMarketValue.Name = "eqMarketValue"
        Me.eqMarketValue.Size = New System.Drawing.Size(160, 31)
        Me.eqMarketValue.TabIndex = 51
        '
        'eqDelta
        '
        Me.eqDelta.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.eqDelta.Location = New System.Drawing.Point(235, 554)
        Me.eqDelta.Name = "eqDelta"
        Me.eqDelta.Size = New System.Drawing.Size(160, 31)
        Me.eqDelta.TabIndex = 52
        '
        'eqDeltaShares
        '
        Me.eqDeltaShares.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.eqDeltaShares.Location = New System.Drawing.Point(235, 584)
        Me.eqDeltaShares.Name = "eqDeltaShares"
        Me.eqDeltaShares.Size = New System.Drawing.Size(160, 31)
        Me.eqDeltaShares.TabIndex = 53
        '
        'eqF
        '
        Me.eqF.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.eqF.Location = New System.Drawing.Point(235, 614)
        Me.eqF.Name = "eqF"
        Me.eqF.Size = New System.Drawing.Size(160, 31)
        Me.eqF.TabIndex = 54
        '
        'panEquity
        '
        Me.panEquity.Controls.Add(Me.eqF)
        Me.panEquity.Controls.Add(Me.eqDeltaShares)
        Me.panEquity.Controls.Add(Me.eqDelta)
        Me.panEquity.Controls.Add(Me.eqMarketValue)
        Me.panEquity.Controls.Add(Me.eqPrice)
        Me.panEquity.Controls.Add(Me.Label2)
        Me.panEquity.Controls.Add(Me.Label3)
        Me.panEquity.Controls.Add(Me.Label4)
        Me.panEquity.Controls.Add(Me.Label5)
        Me.panEquity.Controls.Add(Me.PictureBox1)
        Me.panEquity.Controls.Add(Me.Label6)
        Me.panEquity.Location = New System.Drawing.Point(700, 0)
        Me.panEquity.Name = "panEquity"
        Me.panEquity.Size = New System.Drawing.Size(492, 693)
        Me.panEquity.TabIndex = 16
        Me.panEquity.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources._3dblue1
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(406, 690)
        Me.PictureBox1.TabIndex = 44
        Me.PictureBox1.TabStop = False
        '
        'Clone2
        '
        Me.Clone2.BackColor = System.Drawing.Color.Transparent
        Me.Clone2.Image = CType(resources.GetObject("Clone2.Image"), System.Drawing.Image)
        Me.Clone2.Location = New System.Drawing.Point(173, 9)
        Me.Clone2.Name = "Clone2"
        Me.Clone2.Size = New System.Drawing.Size(44, 37)
        Me.Clone2.TabIndex = 78
        Me.Clone2.UseVisualStyleBackColor = False
        '
        'labSpot
        '
        Me.labSpot.AutoSize = True
        Me.labSpot.BackColor = System.Drawing.Color.Transparent
        Me.labSpot.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labSpot.Location = New System.Drawing.Point(22, 258)
        Me.labSpot.Name = "labSpot"
        Me.labSpot.Size = New System.Drawing.Size(54, 28)
        Me.labSpot.TabIndex = 79
        Me.labSpot.Text = "Spot"
        '
        'labStrike
        '
        Me.labStrike.AutoSize = True
        Me.labStrike.BackColor = System.Drawing.Color.Transparent
        Me.labStrike.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labStrike.Location = New System.Drawing.Point(22, 290)
        Me.labStrike.Name = "labStrike"
        Me.labStrike.Size = New System.Drawing.Size(61, 28)
        Me.labStrike.TabIndex = 80
        Me.labStrike.Text = "Strike"
        '
        'txtSpot
        '
        Me.txtSpot.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtSpot.Location = New System.Drawing.Point(139, 261)
        Me.txtSpot.Name = "txtSpot"
        Me.txtSpot.Size = New System.Drawing.Size(100, 31)
        Me.txtSpot.TabIndex = 62
        '
        'txtStrike
        '
        Me.txtStrike.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.txtStrike.Location = New System.Drawing.Point(139, 287)
        Me.txtStrike.Name = "txtStrike"
        Me.txtStrike.Size = New System.Drawing.Size(100, 31)
        Me.txtStrike.TabIndex = 63
        '
        'labExpiryDays
        '
        Me.labExpiryDays.AutoSize = True
        Me.labExpiryDays.BackColor = System.Drawing.Color.Transparent
        Me.labExpiryDays.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labExpiryDays.Location = New System.Drawing.Point(25, 450)
        Me.labExpiryDays.Name = "labExpiryDays"
        Me.labExpiryDays.Size = New System.Drawing.Size(112, 28)
        Me.labExpiryDays.TabIndex = 81
        Me.labExpiryDays.Tag = ""
        Me.labExpiryDays.Text = "Expiry Days"
        '
        'labSettleDays
        '
        Me.labSettleDays.AutoSize = True
        Me.labSettleDays.BackColor = System.Drawing.Color.Transparent
        Me.labSettleDays.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.labSettleDays.Location = New System.Drawing.Point(23, 483)
        Me.labSettleDays.Name = "labSettleDays"
        Me.labSettleDays.Size = New System.Drawing.Size(109, 28)
        Me.labSettleDays.TabIndex = 82
        Me.labSettleDays.Tag = ""
        Me.labSettleDays.Text = "Settle Days"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1944, 894)
        Me.Controls.Add(Me.labSettleDays)
        Me.Controls.Add(Me.labExpiryDays)
        Me.Controls.Add(Me.txtStrike)
        Me.Controls.Add(Me.txtSpot)
        Me.Controls.Add(Me.labStrike)
        Me.Controls.Add(Me.labSpot)
        Me.Controls.Add(Me.Clone2)
        Me.Controls.Add(Me.groDom_Fgn)
        Me.Controls.Add(Me.GroPutCall)
        Me.Controls.Add(Me.groBuySell)
        Me.Controls.Add(Me.txtQ)
        Me.Controls.Add(Me.txtVol)
        Me.Controls.Add(Me.txtD)
        Me.Controls.Add(Me.txtR)
        Me.Controls.Add(Me.labQ)
        Me.Controls.Add(Me.labVol)
        Me.Controls.Add(Me.labD)
        Me.Controls.Add(Me.labR)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.labSett)
        Me.Controls.Add(Me.labNSett)
        Me.Controls.Add(Me.labnExp)
        Me.Controls.Add(Me.radSettlement)
        Me.Controls.Add(Me.labExpiry)
        Me.Controls.Add(Me.radExpiry)
        Me.Controls.Add(Me.labToday)
        Me.Controls.Add(Me.radToday)
        Me.Controls.Add(Me.labCount)
        Me.Controls.Add(Me.panEquity)
        Me.Controls.Add(Me.panFx)
        Me.Controls.Add(Me.panFutures)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.Text = "Option Pricer"
        Me.panFx.ResumeLayout(False)
        Me.panFx.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panFutures.ResumeLayout(False)
        Me.panFutures.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groBuySell.ResumeLayout(False)
        Me.groBuySell.PerformLayout()
        Me.GroPutCall.ResumeLayout(False)
        Me.GroPutCall.PerformLayout()
        Me.groDom_Fgn.ResumeLayout(False)
        Me.groDom_Fgn.PerformLayout()
        Me.panEquity.ResumeLayout(False)
        Me.panEquity.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents CloneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents labCount As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents panFx As Panel
    Friend WithEvents fxForward As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents fxForwardDeltaAmount As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents fxForwardDelta As TextBox
    Friend WithEvents fxSpotDeltaAmount As TextBox
    Friend WithEvents fxDelta As TextBox
    Friend WithEvents fxMarketValue As TextBox
    Friend WithEvents fxPrice As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents panFutures As Panel
    Friend WithEvents fuDeltaContracts As TextBox
    Friend WithEvents fuDelta As TextBox
    Friend WithEvents fuMarketValue As TextBox
    Friend WithEvents fuPrice As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents cboType As ComboBox
    Friend WithEvents labSett As Label
    Friend WithEvents labNSett As Label
    Friend WithEvents labnExp As Label
    Friend WithEvents radSettlement As RadioButton
    Friend WithEvents labExpiry As Label
    Friend WithEvents radExpiry As RadioButton
    Friend WithEvents labToday As Label
    Friend WithEvents radToday As RadioButton
    Friend WithEvents MonthCalendar1 As MonthCalendar
    Friend WithEvents txtQ As TextBox
    Friend WithEvents txtVol As TextBox
    Friend WithEvents txtD As TextBox
    Friend WithEvents txtR As TextBox
    Friend WithEvents labQ As Label
    Friend WithEvents labVol As Label
    Friend WithEvents labD As Label
    Friend WithEvents labR As Label
    Friend WithEvents groBuySell As GroupBox
    Friend WithEvents GroPutCall As GroupBox
    Friend WithEvents radPut As RadioButton
    Friend WithEvents radCall As RadioButton
    Friend WithEvents groDom_Fgn As GroupBox
    Friend WithEvents radFgn_Dom As RadioButton
    Friend WithEvents radDom_Fgn As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents eqPrice As TextBox
    Friend WithEvents eqMarketValue As TextBox
    Friend WithEvents eqDelta As TextBox
    Friend WithEvents eqDeltaShares As TextBox
    Friend WithEvents eqF As TextBox
    Friend WithEvents panEquity As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Clone2 As Button
    Friend WithEvents radSell As RadioButton
    Friend WithEvents radBuy As RadioButton
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents labSpot As Label
    Friend WithEvents labStrike As Label
    Friend WithEvents txtSpot As TextBox
    Friend WithEvents txtStrike As TextBox
    Friend WithEvents labExpiryDays As Label
    Friend WithEvents labSettleDays As Label
End Class
