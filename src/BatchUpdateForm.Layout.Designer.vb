Partial NotInheritable Class BatchUpdateForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchUpdateForm))
        SetLayoutPanel(New System.Windows.Forms.TableLayoutPanel())
        SetPrimaryButton(New System.Windows.Forms.Button())
        SetSecondaryButton(New System.Windows.Forms.Button())
        SetTitleLabel(New System.Windows.Forms.Label())
        SetContentPanel(New System.Windows.Forms.Panel())
        SetDatePicker(New System.Windows.Forms.DateTimePicker())
        SetStatusLabel(New System.Windows.Forms.Label())
        SetActionButton(New System.Windows.Forms.Button())
        SetMainTabs(New System.Windows.Forms.TabControl())
        SetFirstTab(New System.Windows.Forms.TabPage())
        SetMainGrid(New System.Windows.Forms.DataGridView())
        SetSecondTab(New System.Windows.Forms.TabPage())
        SetSecondGrid(New System.Windows.Forms.DataGridView())
        SetThirdTab(New System.Windows.Forms.TabPage())
        SetThirdGrid(New System.Windows.Forms.DataGridView())
        SetFourthTab(New System.Windows.Forms.TabPage())
        SetFourthGrid(New System.Windows.Forms.DataGridView())
        SetFifthTab(New System.Windows.Forms.TabPage())
        SetFifthGrid(New System.Windows.Forms.DataGridView())
        SetSixthTab(New System.Windows.Forms.TabPage())
        SetSixthGrid(New System.Windows.Forms.DataGridView())
        SetSeventhTab(New System.Windows.Forms.TabPage())
        SetSeventhGrid(New System.Windows.Forms.DataGridView())
        SetEighthTab(New System.Windows.Forms.TabPage())
        SetEighthGrid(New System.Windows.Forms.DataGridView())
        SetNinthTab(New System.Windows.Forms.TabPage())
        SetNinthGrid(New System.Windows.Forms.DataGridView())
        SetTenthTab(New System.Windows.Forms.TabPage())
        SetTenthGrid(New System.Windows.Forms.DataGridView())
        SetEleventhTab(New System.Windows.Forms.TabPage())
        SetEleventhGrid(New System.Windows.Forms.DataGridView())
        SetTwelfthTab(New System.Windows.Forms.TabPage())
        SetTwelfthGrid(New System.Windows.Forms.DataGridView())
        SetThirteenthTab(New System.Windows.Forms.TabPage())
        SetThirteenthGrid(New System.Windows.Forms.DataGridView())
        SetFourteenthTab(New System.Windows.Forms.TabPage())
        SetFourteenthGrid(New System.Windows.Forms.DataGridView())
        SetFifteenthTab(New System.Windows.Forms.TabPage())
        SetFifteenthGrid(New System.Windows.Forms.DataGridView())
        SetSixteenthTab(New System.Windows.Forms.TabPage())
        SetSixteenthGrid(New System.Windows.Forms.DataGridView())
        SetSeventeenthTab(New System.Windows.Forms.TabPage())
        SetSeventeenthGrid(New System.Windows.Forms.DataGridView())
        SetEighteenthTab(New System.Windows.Forms.TabPage())
        SetEighteenthGrid(New System.Windows.Forms.DataGridView())
        SetNineteenthTab(New System.Windows.Forms.TabPage())
        SetNineteenthGrid(New System.Windows.Forms.DataGridView())
        SetTwentiethTab(New System.Windows.Forms.TabPage())
        SetTwentiethGrid(New System.Windows.Forms.DataGridView())
        SetTwentyFirstTab(New System.Windows.Forms.TabPage())
        SetTwentyFirstGrid(New System.Windows.Forms.DataGridView())
        SetTwentySecondTab(New System.Windows.Forms.TabPage())
        SetTwentySecondGrid(New System.Windows.Forms.DataGridView())
        SetTwentyThirdTab(New System.Windows.Forms.TabPage())
        SetTwentyThirdGrid(New System.Windows.Forms.DataGridView())
        SetTwentyFourthTab(New System.Windows.Forms.TabPage())
        SetTwentyFourthGrid(New System.Windows.Forms.DataGridView())
        SetTwentyFifthTab(New System.Windows.Forms.TabPage())
        SetTwentyFifthGrid(New System.Windows.Forms.DataGridView())
        SetTwentySixthTab(New System.Windows.Forms.TabPage())
        SetTwentySixthGrid(New System.Windows.Forms.DataGridView())
        SetTwentySeventhTab(New System.Windows.Forms.TabPage())
        SetTwentySeventhGrid(New System.Windows.Forms.DataGridView())
        SetTwentyEighthTab(New System.Windows.Forms.TabPage())
        SetTwentyEighthGrid(New System.Windows.Forms.DataGridView())
        SetTwentyNinthTab(New System.Windows.Forms.TabPage())
        SetTwentyNinthGrid(New System.Windows.Forms.DataGridView())
        SetThirtiethTab(New System.Windows.Forms.TabPage())
        SetThirtiethGrid(New System.Windows.Forms.DataGridView())
        SetThirtyFirstTab(New System.Windows.Forms.TabPage())
        SetThirtyFirstGrid(New System.Windows.Forms.DataGridView())
        SetThirtySecondTab(New System.Windows.Forms.TabPage())
        SetThirtySecondGrid(New System.Windows.Forms.DataGridView())
        SetThirtyThirdTab(New System.Windows.Forms.TabPage())
        SetThirtyThirdGrid(New System.Windows.Forms.DataGridView())
        SetThirtyFourthTab(New System.Windows.Forms.TabPage())
        SetThirtyFourthGrid(New System.Windows.Forms.DataGridView())
        SetThirtyFifthTab(New System.Windows.Forms.TabPage())
        SetThirtyFifthGrid(New System.Windows.Forms.DataGridView())
        SetThirtySixthTab(New System.Windows.Forms.TabPage())
        SetThirtySixthGrid(New System.Windows.Forms.DataGridView())
        SetThirtySeventhTab(New System.Windows.Forms.TabPage())
        SetThirtySeventhGrid(New System.Windows.Forms.DataGridView())
        SetThirtyEighthTab(New System.Windows.Forms.TabPage())
        SetThirtyEighthGrid(New System.Windows.Forms.DataGridView())
        SetThirtyNinthTab(New System.Windows.Forms.TabPage())
        SetThirtyNinthGrid(New System.Windows.Forms.DataGridView())
        SetFortiethTab(New System.Windows.Forms.TabPage())
        SetFortiethGrid(New System.Windows.Forms.DataGridView())
        SetFortyFirstTab(New System.Windows.Forms.TabPage())
        SetFortyFirstGrid(New System.Windows.Forms.DataGridView())
        SetFortySecondTab(New System.Windows.Forms.TabPage())
        SetFortySecondGrid(New System.Windows.Forms.DataGridView())
        SetFortyThirdTab(New System.Windows.Forms.TabPage())
        SetFortyThirdGrid(New System.Windows.Forms.DataGridView())
        SetFortyFourthTab(New System.Windows.Forms.TabPage())
        SetFortyFourthGrid(New System.Windows.Forms.DataGridView())
        SetFortyFifthTab(New System.Windows.Forms.TabPage())
        SetFortyFifthGrid(New System.Windows.Forms.DataGridView())
        SetFortySixthTab(New System.Windows.Forms.TabPage())
        SetFortySixthGrid(New System.Windows.Forms.DataGridView())
        SetFortySeventhTab(New System.Windows.Forms.TabPage())
        SetFortySeventhGrid(New System.Windows.Forms.DataGridView())
        SetFortyEighthTab(New System.Windows.Forms.TabPage())
        SetFortyEighthGrid(New System.Windows.Forms.DataGridView())
        SetFortyNinthTab(New System.Windows.Forms.TabPage())
        SetFortyNinthGrid(New System.Windows.Forms.DataGridView())
        SetFiftiethTab(New System.Windows.Forms.TabPage())
        SetFiftiethGrid(New System.Windows.Forms.DataGridView())
        SetFiftyFirstTab(New System.Windows.Forms.TabPage())
        SetFiftyFirstGrid(New System.Windows.Forms.DataGridView())
        SetFiftySecondTab(New System.Windows.Forms.TabPage())
        SetFiftySecondGrid(New System.Windows.Forms.DataGridView())
        SetFiftyThirdTab(New System.Windows.Forms.TabPage())
        SetFiftyThirdGrid(New System.Windows.Forms.DataGridView())
        SetFiftyFourthTab(New System.Windows.Forms.TabPage())
        SetFiftyFourthGrid(New System.Windows.Forms.DataGridView())
        SetFiftyFifthTab(New System.Windows.Forms.TabPage())
        SetFiftyFifthGrid(New System.Windows.Forms.DataGridView())
        SetFiftySixthTab(New System.Windows.Forms.TabPage())
        SetFiftySixthGrid(New System.Windows.Forms.DataGridView())
        SetFiftySeventhTab(New System.Windows.Forms.TabPage())
        SetFiftySeventhGrid(New System.Windows.Forms.DataGridView())
        SetFiftyEighthTab(New System.Windows.Forms.TabPage())
        SetFiftyEighthGrid(New System.Windows.Forms.DataGridView())
        SetFiftyNinthTab(New System.Windows.Forms.TabPage())
        SetFiftyNinthGrid(New System.Windows.Forms.DataGridView())
        SetSixtiethTab(New System.Windows.Forms.TabPage())
        SetSixtiethGrid(New System.Windows.Forms.DataGridView())
        SetSixtyFirstTab(New System.Windows.Forms.TabPage())
        SetSixtyFirstGrid(New System.Windows.Forms.DataGridView())
        SetFooterLabel(New System.Windows.Forms.Label())
        GetLayoutPanel().SuspendLayout()
        GetContentPanel().SuspendLayout()
        GetMainTabs().SuspendLayout()
        GetFirstTab().SuspendLayout()
        CType(GetMainGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSecondTab().SuspendLayout()
        CType(GetSecondGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirdTab().SuspendLayout()
        CType(GetThirdGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFourthTab().SuspendLayout()
        CType(GetFourthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFifthTab().SuspendLayout()
        CType(GetFifthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSixthTab().SuspendLayout()
        CType(GetSixthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSeventhTab().SuspendLayout()
        CType(GetSeventhGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetEighthTab().SuspendLayout()
        CType(GetEighthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetNinthTab().SuspendLayout()
        CType(GetNinthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTenthTab().SuspendLayout()
        CType(GetTenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetEleventhTab().SuspendLayout()
        CType(GetEleventhGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwelfthTab().SuspendLayout()
        CType(GetTwelfthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirteenthTab().SuspendLayout()
        CType(GetThirteenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFourteenthTab().SuspendLayout()
        CType(GetFourteenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFifteenthTab().SuspendLayout()
        CType(GetFifteenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSixteenthTab().SuspendLayout()
        CType(GetSixteenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSeventeenthTab().SuspendLayout()
        CType(GetSeventeenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetEighteenthTab().SuspendLayout()
        CType(GetEighteenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetNineteenthTab().SuspendLayout()
        CType(GetNineteenthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentiethTab().SuspendLayout()
        CType(GetTwentiethGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentyFirstTab().SuspendLayout()
        CType(GetTwentyFirstGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentySecondTab().SuspendLayout()
        CType(GetTwentySecondGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentyThirdTab().SuspendLayout()
        CType(GetTwentyThirdGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentyFourthTab().SuspendLayout()
        CType(GetTwentyFourthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentyFifthTab().SuspendLayout()
        CType(GetTwentyFifthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentySixthTab().SuspendLayout()
        CType(GetTwentySixthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentySeventhTab().SuspendLayout()
        CType(GetTwentySeventhGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentyEighthTab().SuspendLayout()
        CType(GetTwentyEighthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTwentyNinthTab().SuspendLayout()
        CType(GetTwentyNinthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtiethTab().SuspendLayout()
        CType(GetThirtiethGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtyFirstTab().SuspendLayout()
        CType(GetThirtyFirstGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtySecondTab().SuspendLayout()
        CType(GetThirtySecondGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtyThirdTab().SuspendLayout()
        CType(GetThirtyThirdGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtyFourthTab().SuspendLayout()
        CType(GetThirtyFourthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtyFifthTab().SuspendLayout()
        CType(GetThirtyFifthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtySixthTab().SuspendLayout()
        CType(GetThirtySixthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtySeventhTab().SuspendLayout()
        CType(GetThirtySeventhGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtyEighthTab().SuspendLayout()
        CType(GetThirtyEighthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetThirtyNinthTab().SuspendLayout()
        CType(GetThirtyNinthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortiethTab().SuspendLayout()
        CType(GetFortiethGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortyFirstTab().SuspendLayout()
        CType(GetFortyFirstGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortySecondTab().SuspendLayout()
        CType(GetFortySecondGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortyThirdTab().SuspendLayout()
        CType(GetFortyThirdGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortyFourthTab().SuspendLayout()
        CType(GetFortyFourthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortyFifthTab().SuspendLayout()
        CType(GetFortyFifthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortySixthTab().SuspendLayout()
        CType(GetFortySixthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortySeventhTab().SuspendLayout()
        CType(GetFortySeventhGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortyEighthTab().SuspendLayout()
        CType(GetFortyEighthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFortyNinthTab().SuspendLayout()
        CType(GetFortyNinthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftiethTab().SuspendLayout()
        CType(GetFiftiethGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftyFirstTab().SuspendLayout()
        CType(GetFiftyFirstGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftySecondTab().SuspendLayout()
        CType(GetFiftySecondGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftyThirdTab().SuspendLayout()
        CType(GetFiftyThirdGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftyFourthTab().SuspendLayout()
        CType(GetFiftyFourthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftyFifthTab().SuspendLayout()
        CType(GetFiftyFifthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftySixthTab().SuspendLayout()
        CType(GetFiftySixthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftySeventhTab().SuspendLayout()
        CType(GetFiftySeventhGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftyEighthTab().SuspendLayout()
        CType(GetFiftyEighthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetFiftyNinthTab().SuspendLayout()
        CType(GetFiftyNinthGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSixtiethTab().SuspendLayout()
        CType(GetSixtiethGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSixtyFirstTab().SuspendLayout()
        CType(GetSixtyFirstGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        GetLayoutPanel().ColumnCount = 3
        GetLayoutPanel().ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        GetLayoutPanel().ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        GetLayoutPanel().ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        GetLayoutPanel().Controls.Add(GetPrimaryButton(), 2, 2)
        GetLayoutPanel().Controls.Add(GetSecondaryButton(), 1, 2)
        GetLayoutPanel().Controls.Add(GetTitleLabel(), 0, 0)
        GetLayoutPanel().Controls.Add(GetContentPanel(), 0, 1)
        GetLayoutPanel().Controls.Add(GetActionButton(), 0, 2)
        GetLayoutPanel().Controls.Add(GetMainTabs(), 0, 3)
        GetLayoutPanel().Controls.Add(GetFooterLabel(), 1, 4)
        GetLayoutPanel().Dock = System.Windows.Forms.DockStyle.Fill
        GetLayoutPanel().Location = New System.Drawing.Point(0, 0)
        GetLayoutPanel().Name = "TableLayoutPanel1"
        GetLayoutPanel().RowCount = 5
        GetLayoutPanel().RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.181319!))
        GetLayoutPanel().RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.906593!))
        GetLayoutPanel().RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.082417!))
        GetLayoutPanel().RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 82.82967!))
        GetLayoutPanel().RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        GetLayoutPanel().RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        GetLayoutPanel().Size = New System.Drawing.Size(800, 728)
        GetLayoutPanel().TabIndex = 0
        '
        'btn_PruchaseReturn
        '
        GetPrimaryButton().Dock = System.Windows.Forms.DockStyle.Fill
        GetPrimaryButton().Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetPrimaryButton().Location = New System.Drawing.Point(562, 87)
        GetPrimaryButton().Margin = New System.Windows.Forms.Padding(30, 3, 30, 3)
        GetPrimaryButton().Name = "采购退货"
        GetPrimaryButton().Size = New System.Drawing.Size(208, 29)
        GetPrimaryButton().TabIndex = 5
        GetPrimaryButton().Text = "采购退货"
        GetPrimaryButton().UseVisualStyleBackColor = True
        '
        'btn_Purchase
        '
        GetSecondaryButton().Dock = System.Windows.Forms.DockStyle.Fill
        GetSecondaryButton().Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetSecondaryButton().Location = New System.Drawing.Point(296, 87)
        GetSecondaryButton().Margin = New System.Windows.Forms.Padding(30, 3, 30, 3)
        GetSecondaryButton().Name = "采购入库"
        GetSecondaryButton().Size = New System.Drawing.Size(206, 29)
        GetSecondaryButton().TabIndex = 4
        GetSecondaryButton().Text = "采购入库"
        GetSecondaryButton().UseVisualStyleBackColor = True
        '
        'lbl_Title
        '
        GetTitleLabel().Anchor = System.Windows.Forms.AnchorStyles.None
        GetTitleLabel().AutoSize = True
        GetLayoutPanel().SetColumnSpan(GetTitleLabel(), 3)
        GetTitleLabel().Font = New System.Drawing.Font("宋体", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetTitleLabel().Location = New System.Drawing.Point(235, 4)
        GetTitleLabel().Name = "lbl_Title"
        GetTitleLabel().Size = New System.Drawing.Size(330, 35)
        GetTitleLabel().TabIndex = 0
        GetTitleLabel().Text = "进 销 存 管 理"
        '
        'Panel1
        '
        GetLayoutPanel().SetColumnSpan(GetContentPanel(), 3)
        GetContentPanel().Controls.Add(GetDatePicker())
        GetContentPanel().Controls.Add(GetStatusLabel())
        GetContentPanel().Dock = System.Windows.Forms.DockStyle.Fill
        GetContentPanel().Location = New System.Drawing.Point(3, 46)
        GetContentPanel().Name = "Panel1"
        GetContentPanel().Size = New System.Drawing.Size(794, 35)
        GetContentPanel().TabIndex = 2
        '
        'dtp_none
        '
        GetDatePicker().Anchor = System.Windows.Forms.AnchorStyles.None
        GetDatePicker().CustomFormat = "2015年7月"
        GetDatePicker().Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetDatePicker().Format = System.Windows.Forms.DateTimePickerFormat.Custom
        GetDatePicker().Location = New System.Drawing.Point(511, 5)
        GetDatePicker().Name = "dtp_none"
        GetDatePicker().Size = New System.Drawing.Size(209, 23)
        GetDatePicker().TabIndex = 1
        '
        'lbl_Date
        '
        GetStatusLabel().Anchor = System.Windows.Forms.AnchorStyles.None
        GetStatusLabel().AutoSize = True
        GetStatusLabel().Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetStatusLabel().Location = New System.Drawing.Point(83, 7)
        GetStatusLabel().Name = "lbl_Date"
        GetStatusLabel().Size = New System.Drawing.Size(428, 19)
        GetStatusLabel().TabIndex = 0
        GetStatusLabel().Text = "统 计 截 止 至 ： 2015 年 7 月 31 日 "
        '
        'btn_Seller
        '
        GetActionButton().Dock = System.Windows.Forms.DockStyle.Fill
        GetActionButton().Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetActionButton().Location = New System.Drawing.Point(30, 87)
        GetActionButton().Margin = New System.Windows.Forms.Padding(30, 3, 30, 3)
        GetActionButton().Name = "卖方"
        GetActionButton().Size = New System.Drawing.Size(206, 29)
        GetActionButton().TabIndex = 3
        GetActionButton().Text = "卖方"
        GetActionButton().UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        GetLayoutPanel().SetColumnSpan(GetMainTabs(), 3)
        GetMainTabs().Controls.Add(GetFirstTab())
        GetMainTabs().Controls.Add(GetSecondTab())
        GetMainTabs().Controls.Add(GetThirdTab())
        GetMainTabs().Controls.Add(GetFourthTab())
        GetMainTabs().Controls.Add(GetFifthTab())
        GetMainTabs().Controls.Add(GetSixthTab())
        GetMainTabs().Controls.Add(GetSeventhTab())
        GetMainTabs().Controls.Add(GetEighthTab())
        GetMainTabs().Controls.Add(GetNinthTab())
        GetMainTabs().Controls.Add(GetTenthTab())
        GetMainTabs().Controls.Add(GetEleventhTab())
        GetMainTabs().Controls.Add(GetTwelfthTab())
        GetMainTabs().Controls.Add(GetThirteenthTab())
        GetMainTabs().Controls.Add(GetFourteenthTab())
        GetMainTabs().Controls.Add(GetFifteenthTab())
        GetMainTabs().Controls.Add(GetSixteenthTab())
        GetMainTabs().Controls.Add(GetSeventeenthTab())
        GetMainTabs().Controls.Add(GetEighteenthTab())
        GetMainTabs().Controls.Add(GetNineteenthTab())
        GetMainTabs().Controls.Add(GetTwentiethTab())
        GetMainTabs().Controls.Add(GetTwentyFirstTab())
        GetMainTabs().Controls.Add(GetTwentySecondTab())
        GetMainTabs().Controls.Add(GetTwentyThirdTab())
        GetMainTabs().Controls.Add(GetTwentyFourthTab())
        GetMainTabs().Controls.Add(GetTwentyFifthTab())
        GetMainTabs().Controls.Add(GetTwentySixthTab())
        GetMainTabs().Controls.Add(GetTwentySeventhTab())
        GetMainTabs().Controls.Add(GetTwentyEighthTab())
        GetMainTabs().Controls.Add(GetTwentyNinthTab())
        GetMainTabs().Controls.Add(GetThirtiethTab())
        GetMainTabs().Controls.Add(GetThirtyFirstTab())
        GetMainTabs().Controls.Add(GetThirtySecondTab())
        GetMainTabs().Controls.Add(GetThirtyThirdTab())
        GetMainTabs().Controls.Add(GetThirtyFourthTab())
        GetMainTabs().Controls.Add(GetThirtyFifthTab())
        GetMainTabs().Controls.Add(GetThirtySixthTab())
        GetMainTabs().Controls.Add(GetThirtySeventhTab())
        GetMainTabs().Controls.Add(GetThirtyEighthTab())
        GetMainTabs().Controls.Add(GetThirtyNinthTab())
        GetMainTabs().Controls.Add(GetFortiethTab())
        GetMainTabs().Controls.Add(GetFortyFirstTab())
        GetMainTabs().Controls.Add(GetFortySecondTab())
        GetMainTabs().Controls.Add(GetFortyThirdTab())
        GetMainTabs().Controls.Add(GetFortyFourthTab())
        GetMainTabs().Controls.Add(GetFortyFifthTab())
        GetMainTabs().Controls.Add(GetFortySixthTab())
        GetMainTabs().Controls.Add(GetFortySeventhTab())
        GetMainTabs().Controls.Add(GetFortyEighthTab())
        GetMainTabs().Controls.Add(GetFortyNinthTab())
        GetMainTabs().Controls.Add(GetFiftiethTab())
        GetMainTabs().Controls.Add(GetFiftyFirstTab())
        GetMainTabs().Controls.Add(GetFiftySecondTab())
        GetMainTabs().Controls.Add(GetFiftyThirdTab())
        GetMainTabs().Controls.Add(GetFiftyFourthTab())
        GetMainTabs().Controls.Add(GetFiftyFifthTab())
        GetMainTabs().Controls.Add(GetFiftySixthTab())
        GetMainTabs().Controls.Add(GetFiftySeventhTab())
        GetMainTabs().Controls.Add(GetFiftyEighthTab())
        GetMainTabs().Controls.Add(GetFiftyNinthTab())
        GetMainTabs().Controls.Add(GetSixtiethTab())
        GetMainTabs().Controls.Add(GetSixtyFirstTab())
        GetMainTabs().Dock = System.Windows.Forms.DockStyle.Fill
        GetMainTabs().Location = New System.Drawing.Point(3, 122)
        GetMainTabs().Name = "TabControl1"
        GetMainTabs().SelectedIndex = 0
        GetMainTabs().Size = New System.Drawing.Size(794, 580)
        GetMainTabs().TabIndex = 6
        '
        'TabPage1
        '
        GetFirstTab().Controls.Add(GetMainGrid())
        GetFirstTab().Location = New System.Drawing.Point(4, 22)
        GetFirstTab().Name = "TabPage1"
        GetFirstTab().Padding = New System.Windows.Forms.Padding(3)
        GetFirstTab().Size = New System.Drawing.Size(786, 554)
        GetFirstTab().TabIndex = 0
        GetFirstTab().Text = "销售出库"
        GetFirstTab().UseVisualStyleBackColor = True
        '
        'dgvSell
        '
        GetMainGrid().AllowUserToAddRows = False
        GetMainGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetMainGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetMainGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        GetMainGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetMainGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetMainGrid().EnableHeadersVisualStyles = False
        GetMainGrid().Location = New System.Drawing.Point(3, 3)
        GetMainGrid().Name = "dgvSell"
        GetMainGrid().RowHeadersVisible = False
        GetMainGrid().RowTemplate.Height = 23
        GetMainGrid().Size = New System.Drawing.Size(780, 548)
        GetMainGrid().TabIndex = 0
        '
        'TabPage2
        '
        GetSecondTab().Controls.Add(GetSecondGrid())
        GetSecondTab().Location = New System.Drawing.Point(4, 22)
        GetSecondTab().Name = "TabPage2"
        GetSecondTab().Padding = New System.Windows.Forms.Padding(3)
        GetSecondTab().Size = New System.Drawing.Size(786, 573)
        GetSecondTab().TabIndex = 1
        GetSecondTab().Text = "销售退货"
        GetSecondTab().UseVisualStyleBackColor = True
        '
        'dgvSellReturn
        '
        GetSecondGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSecondGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSecondGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        GetSecondGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSecondGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSecondGrid().EnableHeadersVisualStyles = False
        GetSecondGrid().Location = New System.Drawing.Point(3, 3)
        GetSecondGrid().Name = "dgvSellReturn"
        GetSecondGrid().RowTemplate.Height = 23
        GetSecondGrid().Size = New System.Drawing.Size(780, 567)
        GetSecondGrid().TabIndex = 1
        '
        'TabPage3
        '
        GetThirdTab().Controls.Add(GetThirdGrid())
        GetThirdTab().Location = New System.Drawing.Point(4, 22)
        GetThirdTab().Name = "TabPage3"
        GetThirdTab().Padding = New System.Windows.Forms.Padding(3)
        GetThirdTab().Size = New System.Drawing.Size(786, 573)
        GetThirdTab().TabIndex = 2
        GetThirdTab().Text = "其他出库"
        GetThirdTab().UseVisualStyleBackColor = True
        '
        'dgvA2
        '
        GetThirdGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirdGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirdGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        GetThirdGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirdGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirdGrid().EnableHeadersVisualStyles = False
        GetThirdGrid().Location = New System.Drawing.Point(3, 3)
        GetThirdGrid().Name = "dgvA2"
        GetThirdGrid().RowTemplate.Height = 23
        GetThirdGrid().Size = New System.Drawing.Size(780, 567)
        GetThirdGrid().TabIndex = 2
        '
        'TabPage4
        '
        GetFourthTab().Controls.Add(GetFourthGrid())
        GetFourthTab().Location = New System.Drawing.Point(4, 22)
        GetFourthTab().Name = "TabPage4"
        GetFourthTab().Size = New System.Drawing.Size(786, 573)
        GetFourthTab().TabIndex = 3
        GetFourthTab().Text = "采购入库"
        GetFourthTab().UseVisualStyleBackColor = True
        '
        'dgvBuy
        '
        GetFourthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFourthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFourthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        GetFourthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFourthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFourthGrid().EnableHeadersVisualStyles = False
        GetFourthGrid().Location = New System.Drawing.Point(0, 0)
        GetFourthGrid().Name = "dgvBuy"
        GetFourthGrid().RowTemplate.Height = 23
        GetFourthGrid().Size = New System.Drawing.Size(786, 573)
        GetFourthGrid().TabIndex = 2
        '
        'TabPage5
        '
        GetFifthTab().Controls.Add(GetFifthGrid())
        GetFifthTab().Location = New System.Drawing.Point(4, 22)
        GetFifthTab().Name = "TabPage5"
        GetFifthTab().Size = New System.Drawing.Size(786, 573)
        GetFifthTab().TabIndex = 4
        GetFifthTab().Text = "采购退货"
        GetFifthTab().UseVisualStyleBackColor = True
        '
        'dgvBuyReturn
        '
        GetFifthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFifthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFifthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        GetFifthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFifthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFifthGrid().EnableHeadersVisualStyles = False
        GetFifthGrid().Location = New System.Drawing.Point(0, 0)
        GetFifthGrid().Name = "dgvBuyReturn"
        GetFifthGrid().RowTemplate.Height = 23
        GetFifthGrid().Size = New System.Drawing.Size(786, 573)
        GetFifthGrid().TabIndex = 2
        '
        'TabPage6
        '
        GetSixthTab().Controls.Add(GetSixthGrid())
        GetSixthTab().Location = New System.Drawing.Point(4, 22)
        GetSixthTab().Name = "TabPage6"
        GetSixthTab().Size = New System.Drawing.Size(786, 573)
        GetSixthTab().TabIndex = 5
        GetSixthTab().Text = "其他入库"
        GetSixthTab().UseVisualStyleBackColor = True
        '
        'dgvB2
        '
        GetSixthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSixthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSixthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        GetSixthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSixthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSixthGrid().EnableHeadersVisualStyles = False
        GetSixthGrid().Location = New System.Drawing.Point(0, 0)
        GetSixthGrid().Name = "dgvB2"
        GetSixthGrid().RowTemplate.Height = 23
        GetSixthGrid().Size = New System.Drawing.Size(786, 573)
        GetSixthGrid().TabIndex = 2
        '
        'TabPage7
        '
        GetSeventhTab().Controls.Add(GetSeventhGrid())
        GetSeventhTab().Location = New System.Drawing.Point(4, 22)
        GetSeventhTab().Name = "TabPage7"
        GetSeventhTab().Size = New System.Drawing.Size(786, 573)
        GetSeventhTab().TabIndex = 6
        GetSeventhTab().Text = "加工入库"
        GetSeventhTab().UseVisualStyleBackColor = True
        '
        'dgvC1
        '
        GetSeventhGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSeventhGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSeventhGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        GetSeventhGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSeventhGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSeventhGrid().EnableHeadersVisualStyles = False
        GetSeventhGrid().Location = New System.Drawing.Point(0, 0)
        GetSeventhGrid().Name = "dgvC1"
        GetSeventhGrid().RowTemplate.Height = 23
        GetSeventhGrid().Size = New System.Drawing.Size(786, 573)
        GetSeventhGrid().TabIndex = 2
        '
        'TabPage8
        '
        GetEighthTab().Controls.Add(GetEighthGrid())
        GetEighthTab().Location = New System.Drawing.Point(4, 22)
        GetEighthTab().Name = "TabPage8"
        GetEighthTab().Size = New System.Drawing.Size(786, 573)
        GetEighthTab().TabIndex = 7
        GetEighthTab().Text = "加工出库"
        GetEighthTab().UseVisualStyleBackColor = True
        '
        'dgvC2
        '
        GetEighthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetEighthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetEighthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        GetEighthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetEighthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetEighthGrid().EnableHeadersVisualStyles = False
        GetEighthGrid().Location = New System.Drawing.Point(0, 0)
        GetEighthGrid().Name = "dgvC2"
        GetEighthGrid().RowTemplate.Height = 23
        GetEighthGrid().Size = New System.Drawing.Size(786, 573)
        GetEighthGrid().TabIndex = 2
        '
        'TabPage9
        '
        GetNinthTab().Controls.Add(GetNinthGrid())
        GetNinthTab().Location = New System.Drawing.Point(4, 22)
        GetNinthTab().Name = "TabPage9"
        GetNinthTab().Size = New System.Drawing.Size(786, 573)
        GetNinthTab().TabIndex = 8
        GetNinthTab().Text = "调拨入库"
        GetNinthTab().UseVisualStyleBackColor = True
        '
        'dgvC3
        '
        GetNinthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetNinthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetNinthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        GetNinthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetNinthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetNinthGrid().EnableHeadersVisualStyles = False
        GetNinthGrid().Location = New System.Drawing.Point(0, 0)
        GetNinthGrid().Name = "dgvC3"
        GetNinthGrid().RowTemplate.Height = 23
        GetNinthGrid().Size = New System.Drawing.Size(786, 573)
        GetNinthGrid().TabIndex = 2
        '
        'TabPage10
        '
        GetTenthTab().Controls.Add(GetTenthGrid())
        GetTenthTab().Location = New System.Drawing.Point(4, 22)
        GetTenthTab().Name = "TabPage10"
        GetTenthTab().Size = New System.Drawing.Size(786, 573)
        GetTenthTab().TabIndex = 9
        GetTenthTab().Text = "盘点调整"
        GetTenthTab().UseVisualStyleBackColor = True
        '
        'dgvD
        '
        GetTenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        GetTenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTenthGrid().EnableHeadersVisualStyles = False
        GetTenthGrid().Location = New System.Drawing.Point(0, 0)
        GetTenthGrid().Name = "dgvD"
        GetTenthGrid().RowTemplate.Height = 23
        GetTenthGrid().Size = New System.Drawing.Size(786, 573)
        GetTenthGrid().TabIndex = 2
        '
        'TabPage11
        '
        GetEleventhTab().Controls.Add(GetEleventhGrid())
        GetEleventhTab().Location = New System.Drawing.Point(4, 22)
        GetEleventhTab().Name = "TabPage11"
        GetEleventhTab().Size = New System.Drawing.Size(786, 573)
        GetEleventhTab().TabIndex = 10
        GetEleventhTab().Text = "其他"
        GetEleventhTab().UseVisualStyleBackColor = True
        '
        'dgvE
        '
        GetEleventhGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetEleventhGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetEleventhGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        GetEleventhGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetEleventhGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetEleventhGrid().EnableHeadersVisualStyles = False
        GetEleventhGrid().Location = New System.Drawing.Point(0, 0)
        GetEleventhGrid().Name = "dgvE"
        GetEleventhGrid().RowTemplate.Height = 23
        GetEleventhGrid().Size = New System.Drawing.Size(786, 573)
        GetEleventhGrid().TabIndex = 2
        '
        'TabPage12
        '
        GetTwelfthTab().Controls.Add(GetTwelfthGrid())
        GetTwelfthTab().Location = New System.Drawing.Point(4, 22)
        GetTwelfthTab().Name = "TabPage12"
        GetTwelfthTab().Size = New System.Drawing.Size(786, 573)
        GetTwelfthTab().TabIndex = 11
        GetTwelfthTab().Text = "资金"
        GetTwelfthTab().UseVisualStyleBackColor = True
        '
        'dgvMoney
        '
        GetTwelfthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwelfthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwelfthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        GetTwelfthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwelfthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwelfthGrid().EnableHeadersVisualStyles = False
        GetTwelfthGrid().Location = New System.Drawing.Point(0, 0)
        GetTwelfthGrid().Name = "dgvMoney"
        GetTwelfthGrid().RowTemplate.Height = 23
        GetTwelfthGrid().Size = New System.Drawing.Size(786, 573)
        GetTwelfthGrid().TabIndex = 2
        '
        'TabPage13
        '
        GetThirteenthTab().Controls.Add(GetThirteenthGrid())
        GetThirteenthTab().Location = New System.Drawing.Point(4, 22)
        GetThirteenthTab().Name = "TabPage13"
        GetThirteenthTab().Size = New System.Drawing.Size(786, 573)
        GetThirteenthTab().TabIndex = 12
        GetThirteenthTab().Text = "产品"
        GetThirteenthTab().UseVisualStyleBackColor = True
        '
        'dgvProduct
        '
        GetThirteenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirteenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirteenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        GetThirteenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirteenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirteenthGrid().EnableHeadersVisualStyles = False
        GetThirteenthGrid().Location = New System.Drawing.Point(0, 0)
        GetThirteenthGrid().Name = "dgvProduct"
        GetThirteenthGrid().RowTemplate.Height = 23
        GetThirteenthGrid().Size = New System.Drawing.Size(786, 573)
        GetThirteenthGrid().TabIndex = 2
        '
        'TabPage14
        '
        GetFourteenthTab().Controls.Add(GetFourteenthGrid())
        GetFourteenthTab().Location = New System.Drawing.Point(4, 22)
        GetFourteenthTab().Name = "TabPage14"
        GetFourteenthTab().Size = New System.Drawing.Size(786, 573)
        GetFourteenthTab().TabIndex = 13
        GetFourteenthTab().Text = "买方"
        GetFourteenthTab().UseVisualStyleBackColor = True
        '
        'dgvBuyer
        '
        GetFourteenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFourteenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFourteenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        GetFourteenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFourteenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFourteenthGrid().EnableHeadersVisualStyles = False
        GetFourteenthGrid().Location = New System.Drawing.Point(0, 0)
        GetFourteenthGrid().Name = "dgvBuyer"
        GetFourteenthGrid().RowTemplate.Height = 23
        GetFourteenthGrid().Size = New System.Drawing.Size(786, 573)
        GetFourteenthGrid().TabIndex = 2
        '
        'TabPage15
        '
        GetFifteenthTab().Controls.Add(GetFifteenthGrid())
        GetFifteenthTab().Location = New System.Drawing.Point(4, 22)
        GetFifteenthTab().Name = "TabPage15"
        GetFifteenthTab().Size = New System.Drawing.Size(786, 573)
        GetFifteenthTab().TabIndex = 14
        GetFifteenthTab().Text = "卖方"
        GetFifteenthTab().UseVisualStyleBackColor = True
        '
        'dgvSeller
        '
        GetFifteenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFifteenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFifteenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        GetFifteenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFifteenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFifteenthGrid().EnableHeadersVisualStyles = False
        GetFifteenthGrid().Location = New System.Drawing.Point(0, 0)
        GetFifteenthGrid().Name = "dgvSeller"
        GetFifteenthGrid().RowTemplate.Height = 23
        GetFifteenthGrid().Size = New System.Drawing.Size(786, 573)
        GetFifteenthGrid().TabIndex = 2
        '
        'TabPage16
        '
        GetSixteenthTab().Controls.Add(GetSixteenthGrid())
        GetSixteenthTab().Location = New System.Drawing.Point(4, 22)
        GetSixteenthTab().Name = "TabPage16"
        GetSixteenthTab().Size = New System.Drawing.Size(786, 573)
        GetSixteenthTab().TabIndex = 15
        GetSixteenthTab().Text = "卖方销售明细"
        GetSixteenthTab().UseVisualStyleBackColor = True
        '
        'dgvSellerDetail
        '
        GetSixteenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSixteenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSixteenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        GetSixteenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSixteenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSixteenthGrid().EnableHeadersVisualStyles = False
        GetSixteenthGrid().Location = New System.Drawing.Point(0, 0)
        GetSixteenthGrid().Name = "dgvSellerDetail"
        GetSixteenthGrid().RowTemplate.Height = 23
        GetSixteenthGrid().Size = New System.Drawing.Size(786, 573)
        GetSixteenthGrid().TabIndex = 2
        '
        'TabPage17
        '
        GetSeventeenthTab().Controls.Add(GetSeventeenthGrid())
        GetSeventeenthTab().Location = New System.Drawing.Point(4, 22)
        GetSeventeenthTab().Name = "TabPage17"
        GetSeventeenthTab().Size = New System.Drawing.Size(786, 573)
        GetSeventeenthTab().TabIndex = 16
        GetSeventeenthTab().Text = "买方采购明细"
        GetSeventeenthTab().UseVisualStyleBackColor = True
        '
        'dgvBuyerDetail
        '
        GetSeventeenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSeventeenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSeventeenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        GetSeventeenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSeventeenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSeventeenthGrid().EnableHeadersVisualStyles = False
        GetSeventeenthGrid().Location = New System.Drawing.Point(0, 0)
        GetSeventeenthGrid().Name = "dgvBuyerDetail"
        GetSeventeenthGrid().RowTemplate.Height = 23
        GetSeventeenthGrid().Size = New System.Drawing.Size(786, 573)
        GetSeventeenthGrid().TabIndex = 2
        '
        'TabPage18
        '
        GetEighteenthTab().Controls.Add(GetEighteenthGrid())
        GetEighteenthTab().Location = New System.Drawing.Point(4, 22)
        GetEighteenthTab().Name = "TabPage18"
        GetEighteenthTab().Size = New System.Drawing.Size(786, 573)
        GetEighteenthTab().TabIndex = 17
        GetEighteenthTab().Text = "销售出库"
        GetEighteenthTab().UseVisualStyleBackColor = True
        '
        'dgvSell_fin
        '
        GetEighteenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetEighteenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetEighteenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        GetEighteenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetEighteenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetEighteenthGrid().EnableHeadersVisualStyles = False
        GetEighteenthGrid().Location = New System.Drawing.Point(0, 0)
        GetEighteenthGrid().Name = "dgvSell_fin"
        GetEighteenthGrid().RowTemplate.Height = 23
        GetEighteenthGrid().Size = New System.Drawing.Size(786, 573)
        GetEighteenthGrid().TabIndex = 2
        '
        'TabPage19
        '
        GetNineteenthTab().Controls.Add(GetNineteenthGrid())
        GetNineteenthTab().Location = New System.Drawing.Point(4, 22)
        GetNineteenthTab().Name = "TabPage19"
        GetNineteenthTab().Size = New System.Drawing.Size(786, 573)
        GetNineteenthTab().TabIndex = 18
        GetNineteenthTab().Text = "销售退货"
        GetNineteenthTab().UseVisualStyleBackColor = True
        '
        'dgvSellReturn_fin
        '
        GetNineteenthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetNineteenthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetNineteenthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        GetNineteenthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetNineteenthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetNineteenthGrid().EnableHeadersVisualStyles = False
        GetNineteenthGrid().Location = New System.Drawing.Point(0, 0)
        GetNineteenthGrid().Name = "dgvSellReturn_fin"
        GetNineteenthGrid().RowTemplate.Height = 23
        GetNineteenthGrid().Size = New System.Drawing.Size(786, 573)
        GetNineteenthGrid().TabIndex = 2
        '
        'TabPage20
        '
        GetTwentiethTab().Controls.Add(GetTwentiethGrid())
        GetTwentiethTab().Location = New System.Drawing.Point(4, 22)
        GetTwentiethTab().Name = "TabPage20"
        GetTwentiethTab().Size = New System.Drawing.Size(786, 573)
        GetTwentiethTab().TabIndex = 19
        GetTwentiethTab().Text = "采购入库"
        GetTwentiethTab().UseVisualStyleBackColor = True
        '
        'dgvBuy_fin
        '
        GetTwentiethGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentiethGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentiethGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        GetTwentiethGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentiethGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentiethGrid().EnableHeadersVisualStyles = False
        GetTwentiethGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentiethGrid().Name = "dgvBuy_fin"
        GetTwentiethGrid().RowTemplate.Height = 23
        GetTwentiethGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentiethGrid().TabIndex = 2
        '
        'TabPage21
        '
        GetTwentyFirstTab().Controls.Add(GetTwentyFirstGrid())
        GetTwentyFirstTab().Location = New System.Drawing.Point(4, 22)
        GetTwentyFirstTab().Name = "TabPage21"
        GetTwentyFirstTab().Size = New System.Drawing.Size(786, 573)
        GetTwentyFirstTab().TabIndex = 20
        GetTwentyFirstTab().Text = "采购退货"
        GetTwentyFirstTab().UseVisualStyleBackColor = True
        '
        'dgvBuyReturn_fin
        '
        GetTwentyFirstGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentyFirstGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentyFirstGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        GetTwentyFirstGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentyFirstGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentyFirstGrid().EnableHeadersVisualStyles = False
        GetTwentyFirstGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentyFirstGrid().Name = "dgvBuyReturn_fin"
        GetTwentyFirstGrid().RowTemplate.Height = 23
        GetTwentyFirstGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentyFirstGrid().TabIndex = 2
        '
        'TabPage22
        '
        GetTwentySecondTab().Controls.Add(GetTwentySecondGrid())
        GetTwentySecondTab().Location = New System.Drawing.Point(4, 22)
        GetTwentySecondTab().Name = "TabPage22"
        GetTwentySecondTab().Size = New System.Drawing.Size(786, 573)
        GetTwentySecondTab().TabIndex = 21
        GetTwentySecondTab().Text = "卖方销售明细"
        GetTwentySecondTab().UseVisualStyleBackColor = True
        '
        'dgvSellerDetail_fin
        '
        GetTwentySecondGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentySecondGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentySecondGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        GetTwentySecondGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentySecondGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentySecondGrid().EnableHeadersVisualStyles = False
        GetTwentySecondGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentySecondGrid().Name = "dgvSellerDetail_fin"
        GetTwentySecondGrid().RowTemplate.Height = 23
        GetTwentySecondGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentySecondGrid().TabIndex = 2
        '
        'TabPage23
        '
        GetTwentyThirdTab().Controls.Add(GetTwentyThirdGrid())
        GetTwentyThirdTab().Location = New System.Drawing.Point(4, 22)
        GetTwentyThirdTab().Name = "TabPage23"
        GetTwentyThirdTab().Size = New System.Drawing.Size(786, 573)
        GetTwentyThirdTab().TabIndex = 22
        GetTwentyThirdTab().Text = "卖方"
        GetTwentyThirdTab().UseVisualStyleBackColor = True
        '
        'dgvSeller_fin
        '
        GetTwentyThirdGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentyThirdGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentyThirdGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        GetTwentyThirdGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentyThirdGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentyThirdGrid().EnableHeadersVisualStyles = False
        GetTwentyThirdGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentyThirdGrid().Name = "dgvSeller_fin"
        GetTwentyThirdGrid().RowTemplate.Height = 23
        GetTwentyThirdGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentyThirdGrid().TabIndex = 2
        '
        'TabPage24
        '
        GetTwentyFourthTab().Controls.Add(GetTwentyFourthGrid())
        GetTwentyFourthTab().Location = New System.Drawing.Point(4, 22)
        GetTwentyFourthTab().Name = "TabPage24"
        GetTwentyFourthTab().Size = New System.Drawing.Size(786, 573)
        GetTwentyFourthTab().TabIndex = 23
        GetTwentyFourthTab().Text = "买方采购明细"
        GetTwentyFourthTab().UseVisualStyleBackColor = True
        '
        'dgvBuyerDetail_fin
        '
        GetTwentyFourthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentyFourthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentyFourthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        GetTwentyFourthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentyFourthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentyFourthGrid().EnableHeadersVisualStyles = False
        GetTwentyFourthGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentyFourthGrid().Name = "dgvBuyerDetail_fin"
        GetTwentyFourthGrid().RowTemplate.Height = 23
        GetTwentyFourthGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentyFourthGrid().TabIndex = 2
        '
        'TabPage25
        '
        GetTwentyFifthTab().Controls.Add(GetTwentyFifthGrid())
        GetTwentyFifthTab().Location = New System.Drawing.Point(4, 22)
        GetTwentyFifthTab().Name = "TabPage25"
        GetTwentyFifthTab().Size = New System.Drawing.Size(786, 573)
        GetTwentyFifthTab().TabIndex = 24
        GetTwentyFifthTab().Text = "买方"
        GetTwentyFifthTab().UseVisualStyleBackColor = True
        '
        'dgvBuyer_fin
        '
        GetTwentyFifthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentyFifthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentyFifthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        GetTwentyFifthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentyFifthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentyFifthGrid().EnableHeadersVisualStyles = False
        GetTwentyFifthGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentyFifthGrid().Name = "dgvBuyer_fin"
        GetTwentyFifthGrid().RowTemplate.Height = 23
        GetTwentyFifthGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentyFifthGrid().TabIndex = 2
        '
        'TabPage26
        '
        GetTwentySixthTab().Controls.Add(GetTwentySixthGrid())
        GetTwentySixthTab().Location = New System.Drawing.Point(4, 22)
        GetTwentySixthTab().Name = "TabPage26"
        GetTwentySixthTab().Size = New System.Drawing.Size(786, 573)
        GetTwentySixthTab().TabIndex = 25
        GetTwentySixthTab().Text = "工资支出"
        GetTwentySixthTab().UseVisualStyleBackColor = True
        '
        'dgvSalary
        '
        GetTwentySixthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentySixthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentySixthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        GetTwentySixthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentySixthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentySixthGrid().EnableHeadersVisualStyles = False
        GetTwentySixthGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentySixthGrid().Name = "dgvSalary"
        GetTwentySixthGrid().RowTemplate.Height = 23
        GetTwentySixthGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentySixthGrid().TabIndex = 2
        '
        'TabPage27
        '
        GetTwentySeventhTab().Controls.Add(GetTwentySeventhGrid())
        GetTwentySeventhTab().Location = New System.Drawing.Point(4, 22)
        GetTwentySeventhTab().Name = "TabPage27"
        GetTwentySeventhTab().Size = New System.Drawing.Size(786, 573)
        GetTwentySeventhTab().TabIndex = 26
        GetTwentySeventhTab().Text = "提成收入"
        GetTwentySeventhTab().UseVisualStyleBackColor = True
        '
        'dgvIncome
        '
        GetTwentySeventhGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentySeventhGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentySeventhGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        GetTwentySeventhGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentySeventhGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentySeventhGrid().EnableHeadersVisualStyles = False
        GetTwentySeventhGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentySeventhGrid().Name = "dgvIncome"
        GetTwentySeventhGrid().RowTemplate.Height = 23
        GetTwentySeventhGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentySeventhGrid().TabIndex = 2
        '
        'TabPage28
        '
        GetTwentyEighthTab().Controls.Add(GetTwentyEighthGrid())
        GetTwentyEighthTab().Location = New System.Drawing.Point(4, 22)
        GetTwentyEighthTab().Name = "TabPage28"
        GetTwentyEighthTab().Size = New System.Drawing.Size(786, 573)
        GetTwentyEighthTab().TabIndex = 27
        GetTwentyEighthTab().Text = "日常支出"
        GetTwentyEighthTab().UseVisualStyleBackColor = True
        '
        'dgvPayment
        '
        GetTwentyEighthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentyEighthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentyEighthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        GetTwentyEighthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentyEighthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentyEighthGrid().EnableHeadersVisualStyles = False
        GetTwentyEighthGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentyEighthGrid().Name = "dgvPayment"
        GetTwentyEighthGrid().RowTemplate.Height = 23
        GetTwentyEighthGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentyEighthGrid().TabIndex = 2
        '
        'TabPage29
        '
        GetTwentyNinthTab().Controls.Add(GetTwentyNinthGrid())
        GetTwentyNinthTab().Location = New System.Drawing.Point(4, 22)
        GetTwentyNinthTab().Name = "TabPage29"
        GetTwentyNinthTab().Size = New System.Drawing.Size(786, 573)
        GetTwentyNinthTab().TabIndex = 28
        GetTwentyNinthTab().Text = "不动产及租赁档案"
        GetTwentyNinthTab().UseVisualStyleBackColor = True
        '
        'dgvStaffDetail
        '
        GetTwentyNinthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetTwentyNinthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetTwentyNinthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        GetTwentyNinthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetTwentyNinthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetTwentyNinthGrid().EnableHeadersVisualStyles = False
        GetTwentyNinthGrid().Location = New System.Drawing.Point(0, 0)
        GetTwentyNinthGrid().Name = "dgvStaffDetail"
        GetTwentyNinthGrid().RowTemplate.Height = 23
        GetTwentyNinthGrid().Size = New System.Drawing.Size(786, 573)
        GetTwentyNinthGrid().TabIndex = 2
        '
        'TabPage30
        '
        GetThirtiethTab().Controls.Add(GetThirtiethGrid())
        GetThirtiethTab().Location = New System.Drawing.Point(4, 22)
        GetThirtiethTab().Name = "TabPage30"
        GetThirtiethTab().Size = New System.Drawing.Size(786, 573)
        GetThirtiethTab().TabIndex = 29
        GetThirtiethTab().Text = "卖方销售明细"
        GetThirtiethTab().UseVisualStyleBackColor = True
        '
        'dgvOfficeDetail
        '
        GetThirtiethGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtiethGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtiethGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        GetThirtiethGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtiethGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtiethGrid().EnableHeadersVisualStyles = False
        GetThirtiethGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtiethGrid().Name = "dgvOfficeDetail"
        GetThirtiethGrid().RowTemplate.Height = 23
        GetThirtiethGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtiethGrid().TabIndex = 2
        '
        'TabPage31
        '
        GetThirtyFirstTab().Controls.Add(GetThirtyFirstGrid())
        GetThirtyFirstTab().Location = New System.Drawing.Point(4, 22)
        GetThirtyFirstTab().Name = "TabPage31"
        GetThirtyFirstTab().Size = New System.Drawing.Size(786, 573)
        GetThirtyFirstTab().TabIndex = 30
        GetThirtyFirstTab().Text = "购入"
        GetThirtyFirstTab().UseVisualStyleBackColor = True
        '
        'dgvBought
        '
        GetThirtyFirstGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtyFirstGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtyFirstGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        GetThirtyFirstGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtyFirstGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtyFirstGrid().EnableHeadersVisualStyles = False
        GetThirtyFirstGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtyFirstGrid().Name = "dgvBought"
        GetThirtyFirstGrid().RowTemplate.Height = 23
        GetThirtyFirstGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtyFirstGrid().TabIndex = 2
        '
        'TabPage32
        '
        GetThirtySecondTab().Controls.Add(GetThirtySecondGrid())
        GetThirtySecondTab().Location = New System.Drawing.Point(4, 22)
        GetThirtySecondTab().Name = "TabPage32"
        GetThirtySecondTab().Size = New System.Drawing.Size(786, 573)
        GetThirtySecondTab().TabIndex = 31
        GetThirtySecondTab().Text = "购入"
        GetThirtySecondTab().UseVisualStyleBackColor = True
        '
        'dgvTransfer
        '
        GetThirtySecondGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtySecondGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtySecondGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        GetThirtySecondGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtySecondGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtySecondGrid().EnableHeadersVisualStyles = False
        GetThirtySecondGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtySecondGrid().Name = "dgvTransfer"
        GetThirtySecondGrid().RowTemplate.Height = 23
        GetThirtySecondGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtySecondGrid().TabIndex = 2
        '
        'TabPage33
        '
        GetThirtyThirdTab().Controls.Add(GetThirtyThirdGrid())
        GetThirtyThirdTab().Location = New System.Drawing.Point(4, 22)
        GetThirtyThirdTab().Name = "TabPage33"
        GetThirtyThirdTab().Size = New System.Drawing.Size(786, 573)
        GetThirtyThirdTab().TabIndex = 32
        GetThirtyThirdTab().Text = "卖出"
        GetThirtyThirdTab().UseVisualStyleBackColor = True
        '
        'dgvAdjust
        '
        GetThirtyThirdGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtyThirdGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtyThirdGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        GetThirtyThirdGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtyThirdGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtyThirdGrid().EnableHeadersVisualStyles = False
        GetThirtyThirdGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtyThirdGrid().Name = "dgvAdjust"
        GetThirtyThirdGrid().RowTemplate.Height = 23
        GetThirtyThirdGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtyThirdGrid().TabIndex = 2
        '
        'TabPage34
        '
        GetThirtyFourthTab().Controls.Add(GetThirtyFourthGrid())
        GetThirtyFourthTab().Location = New System.Drawing.Point(4, 22)
        GetThirtyFourthTab().Name = "TabPage34"
        GetThirtyFourthTab().Size = New System.Drawing.Size(786, 573)
        GetThirtyFourthTab().TabIndex = 33
        GetThirtyFourthTab().Text = "进销存"
        GetThirtyFourthTab().UseVisualStyleBackColor = True
        '
        'dgvClear
        '
        GetThirtyFourthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtyFourthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtyFourthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        GetThirtyFourthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtyFourthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtyFourthGrid().EnableHeadersVisualStyles = False
        GetThirtyFourthGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtyFourthGrid().Name = "dgvClear"
        GetThirtyFourthGrid().RowTemplate.Height = 23
        GetThirtyFourthGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtyFourthGrid().TabIndex = 2
        '
        'TabPage35
        '
        GetThirtyFifthTab().Controls.Add(GetThirtyFifthGrid())
        GetThirtyFifthTab().Location = New System.Drawing.Point(4, 22)
        GetThirtyFifthTab().Name = "TabPage35"
        GetThirtyFifthTab().Size = New System.Drawing.Size(786, 573)
        GetThirtyFifthTab().TabIndex = 34
        GetThirtyFifthTab().Text = "进销存退货"
        GetThirtyFifthTab().UseVisualStyleBackColor = True
        '
        'dgvClearReturn
        '
        GetThirtyFifthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtyFifthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtyFifthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        GetThirtyFifthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtyFifthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtyFifthGrid().EnableHeadersVisualStyles = False
        GetThirtyFifthGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtyFifthGrid().Name = "dgvClearReturn"
        GetThirtyFifthGrid().RowTemplate.Height = 23
        GetThirtyFifthGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtyFifthGrid().TabIndex = 2
        '
        'TabPage36
        '
        GetThirtySixthTab().Controls.Add(GetThirtySixthGrid())
        GetThirtySixthTab().Location = New System.Drawing.Point(4, 22)
        GetThirtySixthTab().Name = "TabPage36"
        GetThirtySixthTab().Size = New System.Drawing.Size(786, 573)
        GetThirtySixthTab().TabIndex = 35
        GetThirtySixthTab().Text = "卖方销售明细"
        GetThirtySixthTab().UseVisualStyleBackColor = True
        '
        'dgvPrice
        '
        GetThirtySixthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtySixthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtySixthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        GetThirtySixthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtySixthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtySixthGrid().EnableHeadersVisualStyles = False
        GetThirtySixthGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtySixthGrid().Name = "dgvPrice"
        GetThirtySixthGrid().RowTemplate.Height = 23
        GetThirtySixthGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtySixthGrid().TabIndex = 2
        '
        'TabPage37
        '
        GetThirtySeventhTab().Controls.Add(GetThirtySeventhGrid())
        GetThirtySeventhTab().Location = New System.Drawing.Point(4, 22)
        GetThirtySeventhTab().Name = "TabPage37"
        GetThirtySeventhTab().Size = New System.Drawing.Size(786, 573)
        GetThirtySeventhTab().TabIndex = 36
        GetThirtySeventhTab().Text = "买方采购明细"
        GetThirtySeventhTab().UseVisualStyleBackColor = True
        '
        'dgvUnit
        '
        GetThirtySeventhGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtySeventhGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtySeventhGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        GetThirtySeventhGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtySeventhGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtySeventhGrid().EnableHeadersVisualStyles = False
        GetThirtySeventhGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtySeventhGrid().Name = "dgvUnit"
        GetThirtySeventhGrid().RowTemplate.Height = 23
        GetThirtySeventhGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtySeventhGrid().TabIndex = 2
        '
        'TabPage38
        '
        GetThirtyEighthTab().Controls.Add(GetThirtyEighthGrid())
        GetThirtyEighthTab().Location = New System.Drawing.Point(4, 22)
        GetThirtyEighthTab().Name = "TabPage38"
        GetThirtyEighthTab().Size = New System.Drawing.Size(786, 573)
        GetThirtyEighthTab().TabIndex = 37
        GetThirtyEighthTab().Text = "买方采购明细"
        GetThirtyEighthTab().UseVisualStyleBackColor = True
        '
        'dgvDetail
        '
        GetThirtyEighthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtyEighthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtyEighthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        GetThirtyEighthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtyEighthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtyEighthGrid().EnableHeadersVisualStyles = False
        GetThirtyEighthGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtyEighthGrid().Name = "dgvDetail"
        GetThirtyEighthGrid().RowTemplate.Height = 23
        GetThirtyEighthGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtyEighthGrid().TabIndex = 2
        '
        'TabPage39
        '
        GetThirtyNinthTab().Controls.Add(GetThirtyNinthGrid())
        GetThirtyNinthTab().Location = New System.Drawing.Point(4, 22)
        GetThirtyNinthTab().Name = "TabPage39"
        GetThirtyNinthTab().Size = New System.Drawing.Size(786, 573)
        GetThirtyNinthTab().TabIndex = 38
        GetThirtyNinthTab().Text = "家庭(由于合伙人投资或者捐赠以及与固定资产形式无关的其他业务)"
        GetThirtyNinthTab().UseVisualStyleBackColor = True
        '
        'dgvMineDetail
        '
        GetThirtyNinthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetThirtyNinthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetThirtyNinthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        GetThirtyNinthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetThirtyNinthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetThirtyNinthGrid().EnableHeadersVisualStyles = False
        GetThirtyNinthGrid().Location = New System.Drawing.Point(0, 0)
        GetThirtyNinthGrid().Name = "dgvMineDetail"
        GetThirtyNinthGrid().RowTemplate.Height = 23
        GetThirtyNinthGrid().Size = New System.Drawing.Size(786, 573)
        GetThirtyNinthGrid().TabIndex = 2
        '
        'TabPage40
        '
        GetFortiethTab().Controls.Add(GetFortiethGrid())
        GetFortiethTab().Location = New System.Drawing.Point(4, 22)
        GetFortiethTab().Name = "TabPage40"
        GetFortiethTab().Size = New System.Drawing.Size(786, 573)
        GetFortiethTab().TabIndex = 39
        GetFortiethTab().Text = "买方采购明细"
        GetFortiethTab().UseVisualStyleBackColor = True
        '
        'dgvHome
        '
        GetFortiethGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortiethGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortiethGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        GetFortiethGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortiethGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortiethGrid().EnableHeadersVisualStyles = False
        GetFortiethGrid().Location = New System.Drawing.Point(0, 0)
        GetFortiethGrid().Name = "dgvHome"
        GetFortiethGrid().RowTemplate.Height = 23
        GetFortiethGrid().Size = New System.Drawing.Size(786, 573)
        GetFortiethGrid().TabIndex = 2
        '
        'TabPage41
        '
        GetFortyFirstTab().Controls.Add(GetFortyFirstGrid())
        GetFortyFirstTab().Location = New System.Drawing.Point(4, 22)
        GetFortyFirstTab().Name = "TabPage41"
        GetFortyFirstTab().Size = New System.Drawing.Size(786, 573)
        GetFortyFirstTab().TabIndex = 40
        GetFortyFirstTab().Text = "买方采购明细"
        GetFortyFirstTab().UseVisualStyleBackColor = True
        '
        'dgvHomeDetail
        '
        GetFortyFirstGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortyFirstGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortyFirstGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        GetFortyFirstGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortyFirstGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortyFirstGrid().EnableHeadersVisualStyles = False
        GetFortyFirstGrid().Location = New System.Drawing.Point(0, 0)
        GetFortyFirstGrid().Name = "dgvHomeDetail"
        GetFortyFirstGrid().RowTemplate.Height = 23
        GetFortyFirstGrid().Size = New System.Drawing.Size(786, 573)
        GetFortyFirstGrid().TabIndex = 2
        '
        'TabPage42
        '
        GetFortySecondTab().Controls.Add(GetFortySecondGrid())
        GetFortySecondTab().Location = New System.Drawing.Point(4, 22)
        GetFortySecondTab().Name = "TabPage42"
        GetFortySecondTab().Size = New System.Drawing.Size(786, 573)
        GetFortySecondTab().TabIndex = 41
        GetFortySecondTab().Text = "卖方销售明细"
        GetFortySecondTab().UseVisualStyleBackColor = True
        '
        'dgvFamily
        '
        GetFortySecondGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortySecondGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortySecondGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        GetFortySecondGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortySecondGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortySecondGrid().EnableHeadersVisualStyles = False
        GetFortySecondGrid().Location = New System.Drawing.Point(0, 0)
        GetFortySecondGrid().Name = "dgvFamily"
        GetFortySecondGrid().RowTemplate.Height = 23
        GetFortySecondGrid().Size = New System.Drawing.Size(786, 573)
        GetFortySecondGrid().TabIndex = 2
        '
        'TabPage43
        '
        GetFortyThirdTab().Controls.Add(GetFortyThirdGrid())
        GetFortyThirdTab().Location = New System.Drawing.Point(4, 22)
        GetFortyThirdTab().Name = "TabPage43"
        GetFortyThirdTab().Size = New System.Drawing.Size(786, 573)
        GetFortyThirdTab().TabIndex = 42
        GetFortyThirdTab().Text = "买方采购明细"
        GetFortyThirdTab().UseVisualStyleBackColor = True
        '
        'dgvFamilyDetail
        '
        GetFortyThirdGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortyThirdGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortyThirdGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle43
        GetFortyThirdGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortyThirdGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortyThirdGrid().EnableHeadersVisualStyles = False
        GetFortyThirdGrid().Location = New System.Drawing.Point(0, 0)
        GetFortyThirdGrid().Name = "dgvFamilyDetail"
        GetFortyThirdGrid().RowTemplate.Height = 23
        GetFortyThirdGrid().Size = New System.Drawing.Size(786, 573)
        GetFortyThirdGrid().TabIndex = 2
        '
        'TabPage44
        '
        GetFortyFourthTab().Controls.Add(GetFortyFourthGrid())
        GetFortyFourthTab().Location = New System.Drawing.Point(4, 22)
        GetFortyFourthTab().Name = "TabPage44"
        GetFortyFourthTab().Size = New System.Drawing.Size(786, 573)
        GetFortyFourthTab().TabIndex = 43
        GetFortyFourthTab().Text = "交通类（仅限于由于合伙人固定资产形式的投资,租房造成的其他开支,进销存）"
        GetFortyFourthTab().UseVisualStyleBackColor = True
        '
        'dgvNecessary
        '
        GetFortyFourthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortyFourthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortyFourthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        GetFortyFourthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortyFourthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortyFourthGrid().EnableHeadersVisualStyles = False
        GetFortyFourthGrid().Location = New System.Drawing.Point(0, 0)
        GetFortyFourthGrid().Name = "dgvNecessary"
        GetFortyFourthGrid().RowTemplate.Height = 23
        GetFortyFourthGrid().Size = New System.Drawing.Size(786, 573)
        GetFortyFourthGrid().TabIndex = 2
        '
        'TabPage45
        '
        GetFortyFifthTab().Controls.Add(GetFortyFifthGrid())
        GetFortyFifthTab().Location = New System.Drawing.Point(4, 22)
        GetFortyFifthTab().Name = "TabPage45"
        GetFortyFifthTab().Size = New System.Drawing.Size(786, 573)
        GetFortyFifthTab().TabIndex = 44
        GetFortyFifthTab().Text = "卖方销售明细"
        GetFortyFifthTab().UseVisualStyleBackColor = True
        '
        'dgvNecessaryDetail
        '
        GetFortyFifthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortyFifthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle45.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortyFifthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle45
        GetFortyFifthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortyFifthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortyFifthGrid().EnableHeadersVisualStyles = False
        GetFortyFifthGrid().Location = New System.Drawing.Point(0, 0)
        GetFortyFifthGrid().Name = "dgvNecessaryDetail"
        GetFortyFifthGrid().RowTemplate.Height = 23
        GetFortyFifthGrid().Size = New System.Drawing.Size(786, 573)
        GetFortyFifthGrid().TabIndex = 2
        '
        'TabPage46
        '
        GetFortySixthTab().Controls.Add(GetFortySixthGrid())
        GetFortySixthTab().Location = New System.Drawing.Point(4, 22)
        GetFortySixthTab().Name = "TabPage46"
        GetFortySixthTab().Size = New System.Drawing.Size(786, 573)
        GetFortySixthTab().TabIndex = 45
        GetFortySixthTab().Text = "卖方销售明细"
        GetFortySixthTab().UseVisualStyleBackColor = True
        '
        'dgvStaff
        '
        GetFortySixthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortySixthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortySixthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle46
        GetFortySixthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortySixthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortySixthGrid().EnableHeadersVisualStyles = False
        GetFortySixthGrid().Location = New System.Drawing.Point(0, 0)
        GetFortySixthGrid().Name = "dgvStaff"
        GetFortySixthGrid().RowTemplate.Height = 23
        GetFortySixthGrid().Size = New System.Drawing.Size(786, 573)
        GetFortySixthGrid().TabIndex = 2
        '
        'TabPage47
        '
        GetFortySeventhTab().Controls.Add(GetFortySeventhGrid())
        GetFortySeventhTab().Location = New System.Drawing.Point(4, 22)
        GetFortySeventhTab().Name = "TabPage47"
        GetFortySeventhTab().Size = New System.Drawing.Size(786, 573)
        GetFortySeventhTab().TabIndex = 46
        GetFortySeventhTab().Text = "卖方销售明细"
        GetFortySeventhTab().UseVisualStyleBackColor = True
        '
        'dgvOffice
        '
        GetFortySeventhGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortySeventhGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle47.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortySeventhGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle47
        GetFortySeventhGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortySeventhGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortySeventhGrid().EnableHeadersVisualStyles = False
        GetFortySeventhGrid().Location = New System.Drawing.Point(0, 0)
        GetFortySeventhGrid().Name = "dgvOffice"
        GetFortySeventhGrid().RowTemplate.Height = 23
        GetFortySeventhGrid().Size = New System.Drawing.Size(786, 573)
        GetFortySeventhGrid().TabIndex = 2
        '
        'TabPage48
        '
        GetFortyEighthTab().Controls.Add(GetFortyEighthGrid())
        GetFortyEighthTab().Location = New System.Drawing.Point(4, 22)
        GetFortyEighthTab().Name = "TabPage48"
        GetFortyEighthTab().Size = New System.Drawing.Size(786, 573)
        GetFortyEighthTab().TabIndex = 47
        GetFortyEighthTab().Text = "卖方销售明细"
        GetFortyEighthTab().UseVisualStyleBackColor = True
        '
        'dgvAsset
        '
        GetFortyEighthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortyEighthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortyEighthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle48
        GetFortyEighthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortyEighthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortyEighthGrid().EnableHeadersVisualStyles = False
        GetFortyEighthGrid().Location = New System.Drawing.Point(0, 0)
        GetFortyEighthGrid().Name = "dgvAsset"
        GetFortyEighthGrid().RowTemplate.Height = 23
        GetFortyEighthGrid().Size = New System.Drawing.Size(786, 573)
        GetFortyEighthGrid().TabIndex = 2
        '
        'TabPage49
        '
        GetFortyNinthTab().Controls.Add(GetFortyNinthGrid())
        GetFortyNinthTab().Location = New System.Drawing.Point(4, 22)
        GetFortyNinthTab().Name = "TabPage49"
        GetFortyNinthTab().Size = New System.Drawing.Size(786, 573)
        GetFortyNinthTab().TabIndex = 48
        GetFortyNinthTab().Text = "卖方销售明细"
        GetFortyNinthTab().UseVisualStyleBackColor = True
        '
        'dgvAssetDetail
        '
        GetFortyNinthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFortyNinthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle49.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFortyNinthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle49
        GetFortyNinthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFortyNinthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFortyNinthGrid().EnableHeadersVisualStyles = False
        GetFortyNinthGrid().Location = New System.Drawing.Point(0, 0)
        GetFortyNinthGrid().Name = "dgvAssetDetail"
        GetFortyNinthGrid().RowTemplate.Height = 23
        GetFortyNinthGrid().Size = New System.Drawing.Size(786, 573)
        GetFortyNinthGrid().TabIndex = 2
        '
        'TabPage50
        '
        GetFiftiethTab().Controls.Add(GetFiftiethGrid())
        GetFiftiethTab().Location = New System.Drawing.Point(4, 22)
        GetFiftiethTab().Name = "TabPage50"
        GetFiftiethTab().Size = New System.Drawing.Size(786, 573)
        GetFiftiethTab().TabIndex = 49
        GetFiftiethTab().Text = "硬件类（用于生产经营的牌照、用于管理的牌照按照单价分类,硬件）"
        GetFiftiethTab().UseVisualStyleBackColor = True
        '
        'dgvAddition
        '
        GetFiftiethGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftiethGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftiethGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        GetFiftiethGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftiethGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftiethGrid().EnableHeadersVisualStyles = False
        GetFiftiethGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftiethGrid().Name = "dgvAddition"
        GetFiftiethGrid().RowTemplate.Height = 23
        GetFiftiethGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftiethGrid().TabIndex = 2
        '
        'TabPage51
        '
        GetFiftyFirstTab().Controls.Add(GetFiftyFirstGrid())
        GetFiftyFirstTab().Location = New System.Drawing.Point(4, 22)
        GetFiftyFirstTab().Name = "TabPage51"
        GetFiftyFirstTab().Size = New System.Drawing.Size(786, 573)
        GetFiftyFirstTab().TabIndex = 50
        GetFiftyFirstTab().Text = "卖方销售明细"
        GetFiftyFirstTab().UseVisualStyleBackColor = True
        '
        'dgvHappen
        '
        GetFiftyFirstGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftyFirstGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftyFirstGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        GetFiftyFirstGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftyFirstGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftyFirstGrid().EnableHeadersVisualStyles = False
        GetFiftyFirstGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftyFirstGrid().Name = "dgvHappen"
        GetFiftyFirstGrid().RowTemplate.Height = 23
        GetFiftyFirstGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftyFirstGrid().TabIndex = 2
        '
        'TabPage52
        '
        GetFiftySecondTab().Controls.Add(GetFiftySecondGrid())
        GetFiftySecondTab().Location = New System.Drawing.Point(4, 22)
        GetFiftySecondTab().Name = "TabPage52"
        GetFiftySecondTab().Size = New System.Drawing.Size(786, 573)
        GetFiftySecondTab().TabIndex = 51
        GetFiftySecondTab().Text = "卖方销售明细"
        GetFiftySecondTab().UseVisualStyleBackColor = True
        '
        'dgvHappenDetail
        '
        GetFiftySecondGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftySecondGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle52.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftySecondGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle52
        GetFiftySecondGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftySecondGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftySecondGrid().EnableHeadersVisualStyles = False
        GetFiftySecondGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftySecondGrid().Name = "dgvHappenDetail"
        GetFiftySecondGrid().RowTemplate.Height = 23
        GetFiftySecondGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftySecondGrid().TabIndex = 2
        '
        'TabPage53
        '
        GetFiftyThirdTab().Controls.Add(GetFiftyThirdGrid())
        GetFiftyThirdTab().Location = New System.Drawing.Point(4, 22)
        GetFiftyThirdTab().Name = "TabPage53"
        GetFiftyThirdTab().Size = New System.Drawing.Size(786, 573)
        GetFiftyThirdTab().TabIndex = 52
        GetFiftyThirdTab().Text = "进项"
        GetFiftyThirdTab().UseVisualStyleBackColor = True
        '
        'dgvInput
        '
        GetFiftyThirdGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftyThirdGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftyThirdGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
        GetFiftyThirdGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftyThirdGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftyThirdGrid().EnableHeadersVisualStyles = False
        GetFiftyThirdGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftyThirdGrid().Name = "dgvInput"
        GetFiftyThirdGrid().RowTemplate.Height = 23
        GetFiftyThirdGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftyThirdGrid().TabIndex = 2
        '
        'TabPage54
        '
        GetFiftyFourthTab().Controls.Add(GetFiftyFourthGrid())
        GetFiftyFourthTab().Location = New System.Drawing.Point(4, 22)
        GetFiftyFourthTab().Name = "TabPage54"
        GetFiftyFourthTab().Size = New System.Drawing.Size(786, 573)
        GetFiftyFourthTab().TabIndex = 53
        GetFiftyFourthTab().Text = "销项"
        GetFiftyFourthTab().UseVisualStyleBackColor = True
        '
        'dgvOutput
        '
        GetFiftyFourthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftyFourthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle54.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftyFourthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle54
        GetFiftyFourthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftyFourthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftyFourthGrid().EnableHeadersVisualStyles = False
        GetFiftyFourthGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftyFourthGrid().Name = "dgvOutput"
        GetFiftyFourthGrid().RowTemplate.Height = 23
        GetFiftyFourthGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftyFourthGrid().TabIndex = 2
        '
        'TabPage55
        '
        GetFiftyFifthTab().Controls.Add(GetFiftyFifthGrid())
        GetFiftyFifthTab().Location = New System.Drawing.Point(4, 22)
        GetFiftyFifthTab().Name = "TabPage55"
        GetFiftyFifthTab().Size = New System.Drawing.Size(786, 573)
        GetFiftyFifthTab().TabIndex = 54
        GetFiftyFifthTab().Text = "不动产"
        GetFiftyFifthTab().UseVisualStyleBackColor = True
        '
        'dgvStore
        '
        GetFiftyFifthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftyFifthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftyFifthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle55
        GetFiftyFifthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftyFifthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftyFifthGrid().EnableHeadersVisualStyles = False
        GetFiftyFifthGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftyFifthGrid().Name = "dgvStore"
        GetFiftyFifthGrid().RowTemplate.Height = 23
        GetFiftyFifthGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftyFifthGrid().TabIndex = 2
        '
        'TabPage56
        '
        GetFiftySixthTab().Controls.Add(GetFiftySixthGrid())
        GetFiftySixthTab().Location = New System.Drawing.Point(4, 22)
        GetFiftySixthTab().Name = "TabPage56"
        GetFiftySixthTab().Size = New System.Drawing.Size(786, 573)
        GetFiftySixthTab().TabIndex = 55
        GetFiftySixthTab().Text = "租赁"
        GetFiftySixthTab().UseVisualStyleBackColor = True
        '
        'dgvLease
        '
        GetFiftySixthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftySixthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftySixthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle56
        GetFiftySixthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftySixthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftySixthGrid().EnableHeadersVisualStyles = False
        GetFiftySixthGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftySixthGrid().Name = "dgvLease"
        GetFiftySixthGrid().RowTemplate.Height = 23
        GetFiftySixthGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftySixthGrid().TabIndex = 2
        '
        'TabPage57
        '
        GetFiftySeventhTab().Controls.Add(GetFiftySeventhGrid())
        GetFiftySeventhTab().Location = New System.Drawing.Point(4, 22)
        GetFiftySeventhTab().Name = "TabPage57"
        GetFiftySeventhTab().Size = New System.Drawing.Size(786, 573)
        GetFiftySeventhTab().TabIndex = 56
        GetFiftySeventhTab().Text = "租赁不动产明细表"
        GetFiftySeventhTab().UseVisualStyleBackColor = True
        '
        'dgvLeaseDetail
        '
        GetFiftySeventhGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftySeventhGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftySeventhGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle57
        GetFiftySeventhGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftySeventhGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftySeventhGrid().EnableHeadersVisualStyles = False
        GetFiftySeventhGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftySeventhGrid().Name = "dgvLeaseDetail"
        GetFiftySeventhGrid().RowTemplate.Height = 23
        GetFiftySeventhGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftySeventhGrid().TabIndex = 2
        '
        'TabPage58
        '
        GetFiftyEighthTab().Controls.Add(GetFiftyEighthGrid())
        GetFiftyEighthTab().Location = New System.Drawing.Point(4, 22)
        GetFiftyEighthTab().Name = "TabPage58"
        GetFiftyEighthTab().Size = New System.Drawing.Size(786, 573)
        GetFiftyEighthTab().TabIndex = 57
        GetFiftyEighthTab().Text = "子公司"
        GetFiftyEighthTab().UseVisualStyleBackColor = True
        '
        'dgvInterest
        '
        GetFiftyEighthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftyEighthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftyEighthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        GetFiftyEighthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftyEighthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftyEighthGrid().EnableHeadersVisualStyles = False
        GetFiftyEighthGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftyEighthGrid().Name = "dgvInterest"
        GetFiftyEighthGrid().RowTemplate.Height = 23
        GetFiftyEighthGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftyEighthGrid().TabIndex = 2
        '
        'TabPage59
        '
        GetFiftyNinthTab().Controls.Add(GetFiftyNinthGrid())
        GetFiftyNinthTab().Location = New System.Drawing.Point(4, 22)
        GetFiftyNinthTab().Name = "TabPage59"
        GetFiftyNinthTab().Size = New System.Drawing.Size(786, 573)
        GetFiftyNinthTab().TabIndex = 58
        GetFiftyNinthTab().Text = "子公司投资收益明细表"
        GetFiftyNinthTab().UseVisualStyleBackColor = True
        '
        'dgvInterestDetail
        '
        GetFiftyNinthGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetFiftyNinthGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle59.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetFiftyNinthGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle59
        GetFiftyNinthGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetFiftyNinthGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetFiftyNinthGrid().EnableHeadersVisualStyles = False
        GetFiftyNinthGrid().Location = New System.Drawing.Point(0, 0)
        GetFiftyNinthGrid().Name = "dgvInterestDetail"
        GetFiftyNinthGrid().RowTemplate.Height = 23
        GetFiftyNinthGrid().Size = New System.Drawing.Size(786, 573)
        GetFiftyNinthGrid().TabIndex = 2
        '
        'TabPage60
        '
        GetSixtiethTab().Controls.Add(GetSixtiethGrid())
        GetSixtiethTab().Location = New System.Drawing.Point(4, 22)
        GetSixtiethTab().Name = "TabPage60"
        GetSixtiethTab().Size = New System.Drawing.Size(786, 573)
        GetSixtiethTab().TabIndex = 59
        GetSixtiethTab().Text = "当前分录"
        GetSixtiethTab().UseVisualStyleBackColor = True
        '
        'dgvCalculator
        '
        GetSixtiethGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSixtiethGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSixtiethGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        GetSixtiethGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSixtiethGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSixtiethGrid().EnableHeadersVisualStyles = False
        GetSixtiethGrid().Location = New System.Drawing.Point(0, 0)
        GetSixtiethGrid().Name = "dgvCalculator"
        GetSixtiethGrid().RowTemplate.Height = 23
        GetSixtiethGrid().Size = New System.Drawing.Size(786, 573)
        GetSixtiethGrid().TabIndex = 2
        '
        'TabPage61
        '
        GetSixtyFirstTab().Controls.Add(GetSixtyFirstGrid())
        GetSixtyFirstTab().Location = New System.Drawing.Point(4, 22)
        GetSixtyFirstTab().Name = "TabPage61"
        GetSixtyFirstTab().Size = New System.Drawing.Size(786, 573)
        GetSixtyFirstTab().TabIndex = 60
        GetSixtyFirstTab().Text = "第61页"
        GetSixtyFirstTab().UseVisualStyleBackColor = True
        '
        'DataGridView61
        '
        GetSixtyFirstGrid().AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        GetSixtyFirstGrid().ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle61.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GetSixtyFirstGrid().ColumnHeadersDefaultCellStyle = DataGridViewCellStyle61
        GetSixtyFirstGrid().ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GetSixtyFirstGrid().Dock = System.Windows.Forms.DockStyle.Fill
        GetSixtyFirstGrid().EnableHeadersVisualStyles = False
        GetSixtyFirstGrid().Location = New System.Drawing.Point(0, 0)
        GetSixtyFirstGrid().Name = "DataGridView61"
        GetSixtyFirstGrid().RowTemplate.Height = 23
        GetSixtyFirstGrid().Size = New System.Drawing.Size(786, 573)
        GetSixtyFirstGrid().TabIndex = 2
        '
        'btn_Other
        '
        GetFooterLabel().AutoSize = True
        GetFooterLabel().BackColor = System.Drawing.SystemColors.Highlight
        GetFooterLabel().Dock = System.Windows.Forms.DockStyle.Fill
        GetFooterLabel().Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        GetFooterLabel().Location = New System.Drawing.Point(269, 705)
        GetFooterLabel().Name = "btn_Other"
        GetFooterLabel().Size = New System.Drawing.Size(260, 23)
        GetFooterLabel().TabIndex = 7
        GetFooterLabel().Text = "设置"
        GetFooterLabel().TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        GetFooterLabel().Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 728)
        Me.Controls.Add(GetLayoutPanel())
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Form1"
        GetLayoutPanel().ResumeLayout(False)
        GetLayoutPanel().PerformLayout()
        GetContentPanel().ResumeLayout(False)
        GetContentPanel().PerformLayout()
        GetMainTabs().ResumeLayout(False)
        GetFirstTab().ResumeLayout(False)
        CType(GetMainGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSecondTab().ResumeLayout(False)
        CType(GetSecondGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirdTab().ResumeLayout(False)
        CType(GetThirdGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFourthTab().ResumeLayout(False)
        CType(GetFourthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFifthTab().ResumeLayout(False)
        CType(GetFifthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSixthTab().ResumeLayout(False)
        CType(GetSixthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSeventhTab().ResumeLayout(False)
        CType(GetSeventhGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetEighthTab().ResumeLayout(False)
        CType(GetEighthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetNinthTab().ResumeLayout(False)
        CType(GetNinthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTenthTab().ResumeLayout(False)
        CType(GetTenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetEleventhTab().ResumeLayout(False)
        CType(GetEleventhGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwelfthTab().ResumeLayout(False)
        CType(GetTwelfthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirteenthTab().ResumeLayout(False)
        CType(GetThirteenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFourteenthTab().ResumeLayout(False)
        CType(GetFourteenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFifteenthTab().ResumeLayout(False)
        CType(GetFifteenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSixteenthTab().ResumeLayout(False)
        CType(GetSixteenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSeventeenthTab().ResumeLayout(False)
        CType(GetSeventeenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetEighteenthTab().ResumeLayout(False)
        CType(GetEighteenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetNineteenthTab().ResumeLayout(False)
        CType(GetNineteenthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentiethTab().ResumeLayout(False)
        CType(GetTwentiethGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentyFirstTab().ResumeLayout(False)
        CType(GetTwentyFirstGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentySecondTab().ResumeLayout(False)
        CType(GetTwentySecondGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentyThirdTab().ResumeLayout(False)
        CType(GetTwentyThirdGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentyFourthTab().ResumeLayout(False)
        CType(GetTwentyFourthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentyFifthTab().ResumeLayout(False)
        CType(GetTwentyFifthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentySixthTab().ResumeLayout(False)
        CType(GetTwentySixthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentySeventhTab().ResumeLayout(False)
        CType(GetTwentySeventhGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentyEighthTab().ResumeLayout(False)
        CType(GetTwentyEighthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetTwentyNinthTab().ResumeLayout(False)
        CType(GetTwentyNinthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtiethTab().ResumeLayout(False)
        CType(GetThirtiethGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtyFirstTab().ResumeLayout(False)
        CType(GetThirtyFirstGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtySecondTab().ResumeLayout(False)
        CType(GetThirtySecondGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtyThirdTab().ResumeLayout(False)
        CType(GetThirtyThirdGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtyFourthTab().ResumeLayout(False)
        CType(GetThirtyFourthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtyFifthTab().ResumeLayout(False)
        CType(GetThirtyFifthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtySixthTab().ResumeLayout(False)
        CType(GetThirtySixthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtySeventhTab().ResumeLayout(False)
        CType(GetThirtySeventhGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtyEighthTab().ResumeLayout(False)
        CType(GetThirtyEighthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetThirtyNinthTab().ResumeLayout(False)
        CType(GetThirtyNinthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortiethTab().ResumeLayout(False)
        CType(GetFortiethGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortyFirstTab().ResumeLayout(False)
        CType(GetFortyFirstGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortySecondTab().ResumeLayout(False)
        CType(GetFortySecondGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortyThirdTab().ResumeLayout(False)
        CType(GetFortyThirdGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortyFourthTab().ResumeLayout(False)
        CType(GetFortyFourthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortyFifthTab().ResumeLayout(False)
        CType(GetFortyFifthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortySixthTab().ResumeLayout(False)
        CType(GetFortySixthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortySeventhTab().ResumeLayout(False)
        CType(GetFortySeventhGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortyEighthTab().ResumeLayout(False)
        CType(GetFortyEighthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFortyNinthTab().ResumeLayout(False)
        CType(GetFortyNinthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftiethTab().ResumeLayout(False)
        CType(GetFiftiethGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftyFirstTab().ResumeLayout(False)
        CType(GetFiftyFirstGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftySecondTab().ResumeLayout(False)
        CType(GetFiftySecondGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftyThirdTab().ResumeLayout(False)
        CType(GetFiftyThirdGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftyFourthTab().ResumeLayout(False)
        CType(GetFiftyFourthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftyFifthTab().ResumeLayout(False)
        CType(GetFiftyFifthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftySixthTab().ResumeLayout(False)
        CType(GetFiftySixthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftySeventhTab().ResumeLayout(False)
        CType(GetFiftySeventhGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftyEighthTab().ResumeLayout(False)
        CType(GetFiftyEighthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetFiftyNinthTab().ResumeLayout(False)
        CType(GetFiftyNinthGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSixtiethTab().ResumeLayout(False)
        CType(GetSixtiethGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSixtyFirstTab().ResumeLayout(False)
        CType(GetSixtyFirstGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
