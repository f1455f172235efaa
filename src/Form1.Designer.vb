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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colSTATUS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataTable2 = New System.Data.DataTable()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn23 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn25 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblNormal = New DevExpress.XtraEditors.LabelControl()
        Me.LblSemi = New DevExpress.XtraEditors.LabelControl()
        Me.LblShort = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PnlConfig = New DevExpress.XtraEditors.PanelControl()
        Me.ChkShortOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkAutoPage = New DevExpress.XtraEditors.CheckEdit()
        Me.BtnFont = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnApplySetting = New DevExpress.XtraEditors.SimpleButton()
        Me.TbxRF_Timer = New DevExpress.XtraEditors.SpinEdit()
        Me.TbxPG_Loop = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSetting = New DevExpress.XtraEditors.SimpleButton()
        Me.sqlconn = New System.Data.SqlClient.SqlConnection()
        Me.Timer_Refresh_Data = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Scroll_Page = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Timer_Blink = New System.Windows.Forms.Timer(Me.components)
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colITEM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colMAT_SPEC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSTOCK_5_DAYS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colW = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSTANDARD_DAYS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSTOCK_DAYS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colWT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colFORECAST_PERCENT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colCUTTING = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.ResInProcess = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PnlConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlConfig.SuspendLayout()
        CType(Me.ChkShortOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAutoPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRF_Timer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPG_Loop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResInProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSTATUS
        '
        Me.colSTATUS.Caption = "STATUS"
        Me.colSTATUS.FieldName = "STATUS"
        Me.colSTATUS.Name = "colSTATUS"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1, Me.DataTable2})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "MAT_SPEC"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "COIL"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "SHEET"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "KANBAN"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "MILL"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "T"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "W"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "L"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "FORECAST_WT"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "STANDARD_PACK"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "STOCK_5_DAYS"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "QTY"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "WT"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "STATUS"
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22, Me.DataColumn23, Me.DataColumn24, Me.DataColumn25, Me.DataColumn26})
        Me.DataTable2.TableName = "Table2"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "MAT_SPEC"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "T"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "W"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "L"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "STANDARD_DAYS"
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "STATUS"
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "STOCK_5_DAYS"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "FORECAST_PERCENT"
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "STOCK_DAYS"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "WT"
        Me.DataColumn24.DataType = GetType(Integer)
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "CUTTING"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "ITEM"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.DarkGray
        Me.PanelControl1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PnlConfig)
        Me.PanelControl1.Controls.Add(Me.LblNormal)
        Me.PanelControl1.Controls.Add(Me.LblSemi)
        Me.PanelControl1.Controls.Add(Me.LblShort)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.BtnClose)
        Me.PanelControl1.Controls.Add(Me.BtnRefresh)
        Me.PanelControl1.Controls.Add(Me.BtnSetting)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1358, 53)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
        '
        'LblNormal
        '
        Me.LblNormal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNormal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNormal.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblNormal.Appearance.Options.UseFont = True
        Me.LblNormal.Appearance.Options.UseForeColor = True
        Me.LblNormal.Location = New System.Drawing.Point(1233, 25)
        Me.LblNormal.Name = "LblNormal"
        Me.LblNormal.Size = New System.Drawing.Size(20, 19)
        Me.LblNormal.TabIndex = 5
        Me.LblNormal.Text = "00"
        '
        'LblSemi
        '
        Me.LblSemi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSemi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSemi.Appearance.ForeColor = System.Drawing.Color.Yellow
        Me.LblSemi.Appearance.Options.UseFont = True
        Me.LblSemi.Appearance.Options.UseForeColor = True
        Me.LblSemi.Location = New System.Drawing.Point(1096, 25)
        Me.LblSemi.Name = "LblSemi"
        Me.LblSemi.Size = New System.Drawing.Size(20, 19)
        Me.LblSemi.TabIndex = 5
        Me.LblSemi.Text = "00"
        '
        'LblShort
        '
        Me.LblShort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblShort.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblShort.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.LblShort.Appearance.Options.UseFont = True
        Me.LblShort.Appearance.Options.UseForeColor = True
        Me.LblShort.Location = New System.Drawing.Point(984, 25)
        Me.LblShort.Name = "LblShort"
        Me.LblShort.Size = New System.Drawing.Size(20, 19)
        Me.LblShort.TabIndex = 5
        Me.LblShort.Text = "00"
        '
        'LabelControl10
        '
        Me.LabelControl10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(1145, 25)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(82, 19)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "NORMAL :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Yellow
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(1038, 25)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(52, 19)
        Me.LabelControl8.TabIndex = 4
        Me.LabelControl8.Text = "SEMI :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(910, 25)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(68, 19)
        Me.LabelControl6.TabIndex = 4
        Me.LabelControl6.Text = "SHORT :"
        '
        'PnlConfig
        '
        Me.PnlConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlConfig.Controls.Add(Me.ChkShortOnly)
        Me.PnlConfig.Controls.Add(Me.ChkAutoPage)
        Me.PnlConfig.Controls.Add(Me.BtnFont)
        Me.PnlConfig.Controls.Add(Me.BtnApplySetting)
        Me.PnlConfig.Controls.Add(Me.TbxRF_Timer)
        Me.PnlConfig.Controls.Add(Me.TbxPG_Loop)
        Me.PnlConfig.Controls.Add(Me.LabelControl4)
        Me.PnlConfig.Controls.Add(Me.LabelControl3)
        Me.PnlConfig.Controls.Add(Me.LabelControl5)
        Me.PnlConfig.Controls.Add(Me.LabelControl2)
        Me.PnlConfig.Controls.Add(Me.LabelControl1)
        Me.PnlConfig.Location = New System.Drawing.Point(815, 3)
        Me.PnlConfig.Name = "PnlConfig"
        Me.PnlConfig.Size = New System.Drawing.Size(459, 45)
        Me.PnlConfig.TabIndex = 3
        Me.PnlConfig.Text = "PanelControl2"
        Me.PnlConfig.Visible = False
        '
        'ChkShortOnly
        '
        Me.ChkShortOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkShortOnly.EditValue = True
        Me.ChkShortOnly.Location = New System.Drawing.Point(21, 2)
        Me.ChkShortOnly.Name = "ChkShortOnly"
        Me.ChkShortOnly.Properties.Caption = "แสดงเฉพาะ SHORT"
        Me.ChkShortOnly.Size = New System.Drawing.Size(127, 19)
        Me.ChkShortOnly.TabIndex = 4
        '
        'ChkAutoPage
        '
        Me.ChkAutoPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkAutoPage.EditValue = True
        Me.ChkAutoPage.Location = New System.Drawing.Point(21, 23)
        Me.ChkAutoPage.Name = "ChkAutoPage"
        Me.ChkAutoPage.Properties.Caption = "เลื่อนหน้าอัตโนมัติ"
        Me.ChkAutoPage.Size = New System.Drawing.Size(106, 19)
        Me.ChkAutoPage.TabIndex = 4
        '
        'BtnFont
        '
        Me.BtnFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFont.Location = New System.Drawing.Point(416, 2)
        Me.BtnFont.Name = "BtnFont"
        Me.BtnFont.Size = New System.Drawing.Size(38, 19)
        Me.BtnFont.TabIndex = 3
        Me.BtnFont.Text = "..."
        '
        'BtnApplySetting
        '
        Me.BtnApplySetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnApplySetting.Location = New System.Drawing.Point(350, 22)
        Me.BtnApplySetting.Name = "BtnApplySetting"
        Me.BtnApplySetting.Size = New System.Drawing.Size(104, 21)
        Me.BtnApplySetting.TabIndex = 2
        Me.BtnApplySetting.Text = "Apply Setting"
        '
        'TbxRF_Timer
        '
        Me.TbxRF_Timer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbxRF_Timer.EditValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.TbxRF_Timer.Location = New System.Drawing.Point(253, 1)
        Me.TbxRF_Timer.Name = "TbxRF_Timer"
        Me.TbxRF_Timer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TbxRF_Timer.Properties.MaxValue = New Decimal(New Integer() {2147483, 0, 0, 0})
        Me.TbxRF_Timer.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TbxRF_Timer.Size = New System.Drawing.Size(52, 20)
        Me.TbxRF_Timer.TabIndex = 1
        '
        'TbxPG_Loop
        '
        Me.TbxPG_Loop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbxPG_Loop.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TbxPG_Loop.Location = New System.Drawing.Point(253, 22)
        Me.TbxPG_Loop.Name = "TbxPG_Loop"
        Me.TbxPG_Loop.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TbxPG_Loop.Properties.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.TbxPG_Loop.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TbxPG_Loop.Size = New System.Drawing.Size(52, 20)
        Me.TbxPG_Loop.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Location = New System.Drawing.Point(311, 5)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "วินาที"
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Location = New System.Drawing.Point(311, 25)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "รอบ"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Location = New System.Drawing.Point(350, 5)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "แบบตัวอักษร"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(185, 25)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "วนเปลี่ยนหน้า"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(154, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(93, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "โหลดข้อมูลใหม่ทุกๆ"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(44, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(675, 50)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'BtnClose
        '
        Me.BtnClose.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Appearance.Options.UseFont = True
        Me.BtnClose.Location = New System.Drawing.Point(5, 5)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(39, 23)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "X"
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRefresh.Location = New System.Drawing.Point(1280, 25)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.BtnRefresh.TabIndex = 0
        Me.BtnRefresh.Text = "Refresh"
        '
        'BtnSetting
        '
        Me.BtnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSetting.Location = New System.Drawing.Point(1280, 3)
        Me.BtnSetting.Name = "BtnSetting"
        Me.BtnSetting.Size = New System.Drawing.Size(75, 23)
        Me.BtnSetting.TabIndex = 0
        Me.BtnSetting.Text = "Setting"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'Timer_Refresh_Data
        '
        Me.Timer_Refresh_Data.Interval = 20000
        '
        'Timer_Blink
        '
        Me.Timer_Blink.Interval = 1000
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridBand8.AppearanceHeader.Options.UseFont = True
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "Days"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 82
        '
        'GridBand9
        '
        Me.GridBand9.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridBand9.AppearanceHeader.Options.UseFont = True
        Me.GridBand9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand9.Caption = "Kgs."
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 88
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Days"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 82
        '
        'GridBand10
        '
        Me.GridBand10.Caption = "Kgs."
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 88
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table2"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 53)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResInProcess})
        Me.GridControl1.Size = New System.Drawing.Size(1358, 458)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Appearance.BandPanel.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.BandedGridView1.Appearance.BandPanel.Options.UseFont = True
        Me.BandedGridView1.Appearance.BandPanel.Options.UseTextOptions = True
        Me.BandedGridView1.Appearance.BandPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridView1.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.BandedGridView1.Appearance.Empty.Options.UseBackColor = True
        Me.BandedGridView1.Appearance.HorzLine.BackColor = System.Drawing.Color.DimGray
        Me.BandedGridView1.Appearance.HorzLine.Options.UseBackColor = True
        Me.BandedGridView1.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.BandedGridView1.Appearance.Row.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.BandedGridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BandedGridView1.Appearance.Row.ForeColor = System.Drawing.Color.White
        Me.BandedGridView1.Appearance.Row.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.BandedGridView1.Appearance.Row.Options.UseBackColor = True
        Me.BandedGridView1.Appearance.Row.Options.UseFont = True
        Me.BandedGridView1.Appearance.Row.Options.UseForeColor = True
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand16, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand5, Me.GridBand6, Me.GridBand7})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colITEM, Me.colMAT_SPEC, Me.colT, Me.colW, Me.colL, Me.colSTANDARD_DAYS, Me.colSTATUS, Me.colSTOCK_5_DAYS, Me.colFORECAST_PERCENT, Me.colSTOCK_DAYS, Me.colWT, Me.colCUTTING})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.OrangeRed
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colSTATUS
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "SHORT"
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.colSTATUS
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = "SEMI"
        Me.BandedGridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsCustomization.AllowColumnMoving = False
        Me.BandedGridView1.OptionsCustomization.AllowFilter = False
        Me.BandedGridView1.OptionsCustomization.AllowGroup = False
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BandedGridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.BandedGridView1.OptionsView.ShowColumnHeaders = False
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.OptionsView.ShowIndicator = False
        '
        'GridBand16
        '
        Me.GridBand16.Caption = "No."
        Me.GridBand16.Columns.Add(Me.colITEM)
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 48
        '
        'colITEM
        '
        Me.colITEM.Caption = "ITEM"
        Me.colITEM.FieldName = "ITEM"
        Me.colITEM.Name = "colITEM"
        Me.colITEM.Visible = True
        Me.colITEM.Width = 48
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "Specification"
        Me.GridBand2.Columns.Add(Me.colMAT_SPEC)
        Me.GridBand2.Columns.Add(Me.colSTATUS)
        Me.GridBand2.Columns.Add(Me.colSTOCK_5_DAYS)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 139
        '
        'colMAT_SPEC
        '
        Me.colMAT_SPEC.Caption = "MAT_SPEC"
        Me.colMAT_SPEC.FieldName = "MAT_SPEC"
        Me.colMAT_SPEC.Name = "colMAT_SPEC"
        Me.colMAT_SPEC.Visible = True
        Me.colMAT_SPEC.Width = 139
        '
        'colSTOCK_5_DAYS
        '
        Me.colSTOCK_5_DAYS.Caption = "STOCK_5_DAYS"
        Me.colSTOCK_5_DAYS.FieldName = "STOCK_5_DAYS"
        Me.colSTOCK_5_DAYS.Name = "colSTOCK_5_DAYS"
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "Size (mm)"
        Me.GridBand3.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand13, Me.GridBand14, Me.GridBand15})
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 216
        '
        'GridBand13
        '
        Me.GridBand13.Caption = "T"
        Me.GridBand13.Columns.Add(Me.colT)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 61
        '
        'colT
        '
        Me.colT.Caption = "T"
        Me.colT.FieldName = "T"
        Me.colT.Name = "colT"
        Me.colT.Visible = True
        Me.colT.Width = 61
        '
        'GridBand14
        '
        Me.GridBand14.Caption = "W"
        Me.GridBand14.Columns.Add(Me.colW)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 79
        '
        'colW
        '
        Me.colW.Caption = "W"
        Me.colW.FieldName = "W"
        Me.colW.Name = "colW"
        Me.colW.Visible = True
        Me.colW.Width = 79
        '
        'GridBand15
        '
        Me.GridBand15.Caption = "L"
        Me.GridBand15.Columns.Add(Me.colL)
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 76
        '
        'colL
        '
        Me.colL.Caption = "L"
        Me.colL.FieldName = "L"
        Me.colL.Name = "colL"
        Me.colL.Visible = True
        Me.colL.Width = 76
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "Standard F/G Stock (Days)"
        Me.GridBand4.Columns.Add(Me.colSTANDARD_DAYS)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 111
        '
        'colSTANDARD_DAYS
        '
        Me.colSTANDARD_DAYS.AppearanceCell.Options.UseTextOptions = True
        Me.colSTANDARD_DAYS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTANDARD_DAYS.Caption = "STANDARD_DAYS"
        Me.colSTANDARD_DAYS.FieldName = "STANDARD_DAYS"
        Me.colSTANDARD_DAYS.Name = "colSTANDARD_DAYS"
        Me.colSTANDARD_DAYS.Visible = True
        Me.colSTANDARD_DAYS.Width = 111
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "Current F/G Stock"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11, Me.GridBand12})
        Me.GridBand5.MinWidth = 20
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 152
        '
        'GridBand11
        '
        Me.GridBand11.Caption = "Days"
        Me.GridBand11.Columns.Add(Me.colSTOCK_DAYS)
        Me.GridBand11.Name = "GridBand11"
        '
        'colSTOCK_DAYS
        '
        Me.colSTOCK_DAYS.AppearanceCell.Options.UseTextOptions = True
        Me.colSTOCK_DAYS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTOCK_DAYS.Caption = "STOCK_DAYS"
        Me.colSTOCK_DAYS.FieldName = "STOCK_DAYS"
        Me.colSTOCK_DAYS.Name = "colSTOCK_DAYS"
        Me.colSTOCK_DAYS.Visible = True
        Me.colSTOCK_DAYS.Width = 70
        '
        'GridBand12
        '
        Me.GridBand12.Caption = "Kgs."
        Me.GridBand12.Columns.Add(Me.colWT)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 82
        '
        'colWT
        '
        Me.colWT.AppearanceCell.Options.UseTextOptions = True
        Me.colWT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colWT.Caption = "WT"
        Me.colWT.DisplayFormat.FormatString = "n0"
        Me.colWT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colWT.FieldName = "WT"
        Me.colWT.Name = "colWT"
        Me.colWT.Visible = True
        Me.colWT.Width = 82
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "Forecast correctness (%)"
        Me.GridBand6.Columns.Add(Me.colFORECAST_PERCENT)
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 102
        '
        'colFORECAST_PERCENT
        '
        Me.colFORECAST_PERCENT.AppearanceCell.Options.UseTextOptions = True
        Me.colFORECAST_PERCENT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFORECAST_PERCENT.Caption = "FORECAST_PERCENT"
        Me.colFORECAST_PERCENT.FieldName = "FORECAST_PERCENT"
        Me.colFORECAST_PERCENT.Name = "colFORECAST_PERCENT"
        Me.colFORECAST_PERCENT.Visible = True
        Me.colFORECAST_PERCENT.Width = 102
        '
        'GridBand7
        '
        Me.GridBand7.Caption = "In Process"
        Me.GridBand7.Columns.Add(Me.colCUTTING)
        Me.GridBand7.MinWidth = 20
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 114
        '
        'colCUTTING
        '
        Me.colCUTTING.AppearanceCell.Options.UseTextOptions = True
        Me.colCUTTING.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCUTTING.Caption = "CUTTING"
        Me.colCUTTING.ColumnEdit = Me.ResInProcess
        Me.colCUTTING.FieldName = "CUTTING"
        Me.colCUTTING.Name = "colCUTTING"
        Me.colCUTTING.Visible = True
        Me.colCUTTING.Width = 114
        '
        'ResInProcess
        '
        Me.ResInProcess.AutoHeight = False
        Me.ResInProcess.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ResInProcess.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.ResInProcess.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ResInProcess.Name = "ResInProcess"
        Me.ResInProcess.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Inactive
        Me.ResInProcess.PictureChecked = CType(resources.GetObject("ResInProcess.PictureChecked"), System.Drawing.Image)
        Me.ResInProcess.PictureGrayed = CType(resources.GetObject("ResInProcess.PictureGrayed"), System.Drawing.Image)
        Me.ResInProcess.PictureUnchecked = CType(resources.GetObject("ResInProcess.PictureUnchecked"), System.Drawing.Image)
        Me.ResInProcess.ValueChecked = "1"
        Me.ResInProcess.ValueUnchecked = "0"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1358, 511)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "TELRELOR Stock Board"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PnlConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlConfig.ResumeLayout(False)
        Me.PnlConfig.PerformLayout()
        CType(Me.ChkShortOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRF_Timer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPG_Loop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResInProcess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents BtnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer_Refresh_Data As System.Windows.Forms.Timer
    Friend WithEvents Timer_Scroll_Page As System.Windows.Forms.Timer
    Friend WithEvents BtnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlConfig As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxRF_Timer As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TbxPG_Loop As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnApplySetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnFont As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ChkAutoPage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Timer_Blink As System.Windows.Forms.Timer
    Friend WithEvents ChkShortOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colMAT_SPEC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colW As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colL As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSTANDARD_DAYS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSTATUS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSTOCK_5_DAYS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFORECAST_PERCENT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colSTOCK_DAYS As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colWT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colCUTTING As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents ResInProcess As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand15 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents LblNormal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSemi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblShort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colITEM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

End Class
