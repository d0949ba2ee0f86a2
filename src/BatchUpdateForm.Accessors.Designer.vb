Partial Public NotInheritable Class BatchUpdateForm

    ' InitializeComponent reaches the control fields through these pairs.

    Friend Function GetLayoutPanel() As System.Windows.Forms.TableLayoutPanel
        Return layoutPanel
    End Function
    Friend Sub SetLayoutPanel(ByVal value As System.Windows.Forms.TableLayoutPanel)
        layoutPanel = value
    End Sub

    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        Return titleLabel
    End Function
    Friend Sub SetTitleLabel(ByVal value As System.Windows.Forms.Label)
        titleLabel = value
    End Sub

    Friend Function GetContentPanel() As System.Windows.Forms.Panel
        Return headerPanel
    End Function
    Friend Sub SetContentPanel(ByVal value As System.Windows.Forms.Panel)
        headerPanel = value
    End Sub

    Friend Function GetStatusLabel() As System.Windows.Forms.Label
        Return subtitleLabel
    End Function
    Friend Sub SetStatusLabel(ByVal value As System.Windows.Forms.Label)
        subtitleLabel = value
    End Sub

    Friend Function GetDatePicker() As System.Windows.Forms.DateTimePicker
        Return datePicker
    End Function
    Friend Sub SetDatePicker(ByVal value As System.Windows.Forms.DateTimePicker)
        datePicker = value
    End Sub

    Friend Function GetPrimaryButton() As System.Windows.Forms.Button
        Return refreshButton
    End Function
    Friend Sub SetPrimaryButton(ByVal value As System.Windows.Forms.Button)
        refreshButton = value
    End Sub

    Friend Function GetSecondaryButton() As System.Windows.Forms.Button
        Return exportButton
    End Function
    Friend Sub SetSecondaryButton(ByVal value As System.Windows.Forms.Button)
        exportButton = value
    End Sub

    Friend Function GetActionButton() As System.Windows.Forms.Button
        Return closeButton
    End Function
    Friend Sub SetActionButton(ByVal value As System.Windows.Forms.Button)
        closeButton = value
    End Sub

    Friend Function GetMainTabs() As System.Windows.Forms.TabControl
        Return tabControl
    End Function
    Friend Sub SetMainTabs(ByVal value As System.Windows.Forms.TabControl)
        tabControl = value
    End Sub

    Friend Function GetFirstTab() As System.Windows.Forms.TabPage
        Return generalTab
    End Function
    Friend Sub SetFirstTab(ByVal value As System.Windows.Forms.TabPage)
        generalTab = value
    End Sub

    Friend Function GetMainGrid() As System.Windows.Forms.DataGridView
        Return summaryGrid
    End Function
    Friend Sub SetMainGrid(ByVal value As System.Windows.Forms.DataGridView)
        summaryGrid = value
    End Sub

    Friend Function GetSecondTab() As System.Windows.Forms.TabPage
        Return summaryTab
    End Function
    Friend Sub SetSecondTab(ByVal value As System.Windows.Forms.TabPage)
        summaryTab = value
    End Sub

    Friend Function GetSecondGrid() As System.Windows.Forms.DataGridView
        Return dataGrid01
    End Function
    Friend Sub SetSecondGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid01 = value
    End Sub

    Friend Function GetThirdGrid() As System.Windows.Forms.DataGridView
        Return dataGrid02
    End Function
    Friend Sub SetThirdGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid02 = value
    End Sub

    Friend Function GetFourthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid03
    End Function
    Friend Sub SetFourthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid03 = value
    End Sub

    Friend Function GetFifthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid04
    End Function
    Friend Sub SetFifthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid04 = value
    End Sub

    Friend Function GetSixthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid05
    End Function
    Friend Sub SetSixthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid05 = value
    End Sub

    Friend Function GetSeventhGrid() As System.Windows.Forms.DataGridView
        Return dataGrid06
    End Function
    Friend Sub SetSeventhGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid06 = value
    End Sub

    Friend Function GetEighthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid07
    End Function
    Friend Sub SetEighthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid07 = value
    End Sub

    Friend Function GetNinthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid08
    End Function
    Friend Sub SetNinthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid08 = value
    End Sub

    Friend Function GetTenthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid09
    End Function
    Friend Sub SetTenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid09 = value
    End Sub

    Friend Function GetEleventhGrid() As System.Windows.Forms.DataGridView
        Return dataGrid10
    End Function
    Friend Sub SetEleventhGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid10 = value
    End Sub

    Friend Function GetTwelfthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid11
    End Function
    Friend Sub SetTwelfthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid11 = value
    End Sub

    Friend Function GetThirteenthGrid() As System.Windows.Forms.DataGridView
        Return dataGrid12
    End Function
    Friend Sub SetThirteenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        dataGrid12 = value
    End Sub

    Friend Function GetFourteenthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid13
    End Function
    Friend Sub SetFourteenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid13 = value
    End Sub

    Friend Function GetFifteenthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid14
    End Function
    Friend Sub SetFifteenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid14 = value
    End Sub

    Friend Function GetSixteenthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid15
    End Function
    Friend Sub SetSixteenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid15 = value
    End Sub

    Friend Function GetSeventeenthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid16
    End Function
    Friend Sub SetSeventeenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid16 = value
    End Sub

    Friend Function GetEighteenthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid17
    End Function
    Friend Sub SetEighteenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid17 = value
    End Sub

    Friend Function GetNineteenthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid18
    End Function
    Friend Sub SetNineteenthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid18 = value
    End Sub

    Friend Function GetTwentiethGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid19
    End Function
    Friend Sub SetTwentiethGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid19 = value
    End Sub

    Friend Function GetTwentyFirstGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid20
    End Function
    Friend Sub SetTwentyFirstGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid20 = value
    End Sub

    Friend Function GetTwentySecondGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid21
    End Function
    Friend Sub SetTwentySecondGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid21 = value
    End Sub

    Friend Function GetTwentyThirdGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid22
    End Function
    Friend Sub SetTwentyThirdGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid22 = value
    End Sub

    Friend Function GetTwentyFourthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid23
    End Function
    Friend Sub SetTwentyFourthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid23 = value
    End Sub

    Friend Function GetTwentyFifthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid24
    End Function
    Friend Sub SetTwentyFifthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid24 = value
    End Sub

    Friend Function GetTwentySixthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid25
    End Function
    Friend Sub SetTwentySixthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid25 = value
    End Sub

    Friend Function GetTwentySeventhGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid26
    End Function
    Friend Sub SetTwentySeventhGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid26 = value
    End Sub

    Friend Function GetTwentyEighthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid27
    End Function
    Friend Sub SetTwentyEighthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid27 = value
    End Sub

    Friend Function GetTwentyNinthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid28
    End Function
    Friend Sub SetTwentyNinthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid28 = value
    End Sub

    Friend Function GetThirtiethGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid29
    End Function
    Friend Sub SetThirtiethGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid29 = value
    End Sub

    Friend Function GetThirtyFirstGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid30
    End Function
    Friend Sub SetThirtyFirstGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid30 = value
    End Sub

    Friend Function GetThirtySecondGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid31
    End Function
    Friend Sub SetThirtySecondGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid31 = value
    End Sub

    Friend Function GetThirtyThirdGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid32
    End Function
    Friend Sub SetThirtyThirdGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid32 = value
    End Sub

    Friend Function GetThirtyFourthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid33
    End Function
    Friend Sub SetThirtyFourthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid33 = value
    End Sub

    Friend Function GetThirtyFifthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid34
    End Function
    Friend Sub SetThirtyFifthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid34 = value
    End Sub

    Friend Function GetThirtySixthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid35
    End Function
    Friend Sub SetThirtySixthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid35 = value
    End Sub

    Friend Function GetThirtySeventhGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid36
    End Function
    Friend Sub SetThirtySeventhGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid36 = value
    End Sub

    Friend Function GetThirtyEighthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid37
    End Function
    Friend Sub SetThirtyEighthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid37 = value
    End Sub

    Friend Function GetThirtyNinthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid38
    End Function
    Friend Sub SetThirtyNinthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid38 = value
    End Sub

    Friend Function GetFortiethGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid39
    End Function
    Friend Sub SetFortiethGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid39 = value
    End Sub

    Friend Function GetFortyFirstGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid40
    End Function
    Friend Sub SetFortyFirstGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid40 = value
    End Sub

    Friend Function GetFortySecondGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid41
    End Function
    Friend Sub SetFortySecondGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid41 = value
    End Sub

    Friend Function GetFortyThirdGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid42
    End Function
    Friend Sub SetFortyThirdGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid42 = value
    End Sub

    Friend Function GetFortyFourthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid43
    End Function
    Friend Sub SetFortyFourthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid43 = value
    End Sub

    Friend Function GetFortyFifthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid44
    End Function
    Friend Sub SetFortyFifthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid44 = value
    End Sub

    Friend Function GetFortySixthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid45
    End Function
    Friend Sub SetFortySixthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid45 = value
    End Sub

    Friend Function GetFortySeventhGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid46
    End Function
    Friend Sub SetFortySeventhGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid46 = value
    End Sub

    Friend Function GetFortyEighthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid47
    End Function
    Friend Sub SetFortyEighthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid47 = value
    End Sub

    Friend Function GetFortyNinthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid48
    End Function
    Friend Sub SetFortyNinthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid48 = value
    End Sub

    Friend Function GetFiftiethGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid49
    End Function
    Friend Sub SetFiftiethGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid49 = value
    End Sub

    Friend Function GetFiftyFirstGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid50
    End Function
    Friend Sub SetFiftyFirstGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid50 = value
    End Sub

    Friend Function GetFiftySecondGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid51
    End Function
    Friend Sub SetFiftySecondGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid51 = value
    End Sub

    Friend Function GetFiftyThirdGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid52
    End Function
    Friend Sub SetFiftyThirdGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid52 = value
    End Sub

    Friend Function GetFiftyFourthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid53
    End Function
    Friend Sub SetFiftyFourthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid53 = value
    End Sub

    Friend Function GetFiftyFifthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid54
    End Function
    Friend Sub SetFiftyFifthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid54 = value
    End Sub

    Friend Function GetFiftySixthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid55
    End Function
    Friend Sub SetFiftySixthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid55 = value
    End Sub

    Friend Function GetFiftySeventhGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid56
    End Function
    Friend Sub SetFiftySeventhGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid56 = value
    End Sub

    Friend Function GetFiftyEighthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid57
    End Function
    Friend Sub SetFiftyEighthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid57 = value
    End Sub

    Friend Function GetFiftyNinthGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid58
    End Function
    Friend Sub SetFiftyNinthGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid58 = value
    End Sub

    Friend Function GetSixtiethGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid59
    End Function
    Friend Sub SetSixtiethGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid59 = value
    End Sub

    Friend Function GetSixtyFirstGrid() As System.Windows.Forms.DataGridView
        Return _dataGrid60
    End Function
    Friend Sub SetSixtyFirstGrid(ByVal value As System.Windows.Forms.DataGridView)
        _dataGrid60 = value
    End Sub

    Friend Function GetThirdTab() As System.Windows.Forms.TabPage
        Return sectionTab01
    End Function
    Friend Sub SetThirdTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab01 = value
    End Sub

    Friend Function GetFourthTab() As System.Windows.Forms.TabPage
        Return sectionTab02
    End Function
    Friend Sub SetFourthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab02 = value
    End Sub

    Friend Function GetFifthTab() As System.Windows.Forms.TabPage
        Return sectionTab03
    End Function
    Friend Sub SetFifthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab03 = value
    End Sub

    Friend Function GetSixthTab() As System.Windows.Forms.TabPage
        Return sectionTab04
    End Function
    Friend Sub SetSixthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab04 = value
    End Sub

    Friend Function GetSeventhTab() As System.Windows.Forms.TabPage
        Return sectionTab05
    End Function
    Friend Sub SetSeventhTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab05 = value
    End Sub

    Friend Function GetEighthTab() As System.Windows.Forms.TabPage
        Return sectionTab06
    End Function
    Friend Sub SetEighthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab06 = value
    End Sub

    Friend Function GetNinthTab() As System.Windows.Forms.TabPage
        Return sectionTab07
    End Function
    Friend Sub SetNinthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab07 = value
    End Sub

    Friend Function GetTenthTab() As System.Windows.Forms.TabPage
        Return sectionTab08
    End Function
    Friend Sub SetTenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab08 = value
    End Sub

    Friend Function GetEleventhTab() As System.Windows.Forms.TabPage
        Return sectionTab09
    End Function
    Friend Sub SetEleventhTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab09 = value
    End Sub

    Friend Function GetTwelfthTab() As System.Windows.Forms.TabPage
        Return sectionTab10
    End Function
    Friend Sub SetTwelfthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab10 = value
    End Sub

    Friend Function GetThirteenthTab() As System.Windows.Forms.TabPage
        Return sectionTab11
    End Function
    Friend Sub SetThirteenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab11 = value
    End Sub

    Friend Function GetFourteenthTab() As System.Windows.Forms.TabPage
        Return sectionTab12
    End Function
    Friend Sub SetFourteenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab12 = value
    End Sub

    Friend Function GetFifteenthTab() As System.Windows.Forms.TabPage
        Return sectionTab13
    End Function
    Friend Sub SetFifteenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab13 = value
    End Sub

    Friend Function GetSixteenthTab() As System.Windows.Forms.TabPage
        Return sectionTab14
    End Function
    Friend Sub SetSixteenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab14 = value
    End Sub

    Friend Function GetSeventeenthTab() As System.Windows.Forms.TabPage
        Return sectionTab15
    End Function
    Friend Sub SetSeventeenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab15 = value
    End Sub

    Friend Function GetEighteenthTab() As System.Windows.Forms.TabPage
        Return sectionTab16
    End Function
    Friend Sub SetEighteenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab16 = value
    End Sub

    Friend Function GetNineteenthTab() As System.Windows.Forms.TabPage
        Return sectionTab17
    End Function
    Friend Sub SetNineteenthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab17 = value
    End Sub

    Friend Function GetTwentiethTab() As System.Windows.Forms.TabPage
        Return sectionTab18
    End Function
    Friend Sub SetTwentiethTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab18 = value
    End Sub

    Friend Function GetTwentyFirstTab() As System.Windows.Forms.TabPage
        Return sectionTab19
    End Function
    Friend Sub SetTwentyFirstTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab19 = value
    End Sub

    Friend Function GetTwentySecondTab() As System.Windows.Forms.TabPage
        Return sectionTab20
    End Function
    Friend Sub SetTwentySecondTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab20 = value
    End Sub

    Friend Function GetTwentyThirdTab() As System.Windows.Forms.TabPage
        Return sectionTab21
    End Function
    Friend Sub SetTwentyThirdTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab21 = value
    End Sub

    Friend Function GetTwentyFourthTab() As System.Windows.Forms.TabPage
        Return sectionTab22
    End Function
    Friend Sub SetTwentyFourthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab22 = value
    End Sub

    Friend Function GetTwentyFifthTab() As System.Windows.Forms.TabPage
        Return sectionTab23
    End Function
    Friend Sub SetTwentyFifthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab23 = value
    End Sub

    Friend Function GetTwentySixthTab() As System.Windows.Forms.TabPage
        Return sectionTab24
    End Function
    Friend Sub SetTwentySixthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab24 = value
    End Sub

    Friend Function GetTwentySeventhTab() As System.Windows.Forms.TabPage
        Return sectionTab25
    End Function
    Friend Sub SetTwentySeventhTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab25 = value
    End Sub

    Friend Function GetTwentyEighthTab() As System.Windows.Forms.TabPage
        Return sectionTab26
    End Function
    Friend Sub SetTwentyEighthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab26 = value
    End Sub

    Friend Function GetTwentyNinthTab() As System.Windows.Forms.TabPage
        Return sectionTab27
    End Function
    Friend Sub SetTwentyNinthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab27 = value
    End Sub

    Friend Function GetThirtiethTab() As System.Windows.Forms.TabPage
        Return sectionTab28
    End Function
    Friend Sub SetThirtiethTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab28 = value
    End Sub

    Friend Function GetThirtyFirstTab() As System.Windows.Forms.TabPage
        Return sectionTab29
    End Function
    Friend Sub SetThirtyFirstTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab29 = value
    End Sub

    Friend Function GetThirtySecondTab() As System.Windows.Forms.TabPage
        Return sectionTab30
    End Function
    Friend Sub SetThirtySecondTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab30 = value
    End Sub

    Friend Function GetThirtyThirdTab() As System.Windows.Forms.TabPage
        Return sectionTab31
    End Function
    Friend Sub SetThirtyThirdTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab31 = value
    End Sub

    Friend Function GetThirtyFourthTab() As System.Windows.Forms.TabPage
        Return sectionTab32
    End Function
    Friend Sub SetThirtyFourthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab32 = value
    End Sub

    Friend Function GetThirtyFifthTab() As System.Windows.Forms.TabPage
        Return sectionTab33
    End Function
    Friend Sub SetThirtyFifthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab33 = value
    End Sub

    Friend Function GetThirtySixthTab() As System.Windows.Forms.TabPage
        Return sectionTab34
    End Function
    Friend Sub SetThirtySixthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab34 = value
    End Sub

    Friend Function GetThirtySeventhTab() As System.Windows.Forms.TabPage
        Return sectionTab35
    End Function
    Friend Sub SetThirtySeventhTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab35 = value
    End Sub

    Friend Function GetThirtyEighthTab() As System.Windows.Forms.TabPage
        Return sectionTab36
    End Function
    Friend Sub SetThirtyEighthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab36 = value
    End Sub

    Friend Function GetThirtyNinthTab() As System.Windows.Forms.TabPage
        Return sectionTab37
    End Function
    Friend Sub SetThirtyNinthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab37 = value
    End Sub

    Friend Function GetFortiethTab() As System.Windows.Forms.TabPage
        Return sectionTab38
    End Function
    Friend Sub SetFortiethTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab38 = value
    End Sub

    Friend Function GetFortyFirstTab() As System.Windows.Forms.TabPage
        Return sectionTab39
    End Function
    Friend Sub SetFortyFirstTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab39 = value
    End Sub

    Friend Function GetFortySecondTab() As System.Windows.Forms.TabPage
        Return sectionTab40
    End Function
    Friend Sub SetFortySecondTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab40 = value
    End Sub

    Friend Function GetFortyThirdTab() As System.Windows.Forms.TabPage
        Return sectionTab41
    End Function
    Friend Sub SetFortyThirdTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab41 = value
    End Sub

    Friend Function GetFortyFourthTab() As System.Windows.Forms.TabPage
        Return sectionTab42
    End Function
    Friend Sub SetFortyFourthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab42 = value
    End Sub

    Friend Function GetFortyFifthTab() As System.Windows.Forms.TabPage
        Return sectionTab43
    End Function
    Friend Sub SetFortyFifthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab43 = value
    End Sub

    Friend Function GetFortySixthTab() As System.Windows.Forms.TabPage
        Return sectionTab44
    End Function
    Friend Sub SetFortySixthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab44 = value
    End Sub

    Friend Function GetFortySeventhTab() As System.Windows.Forms.TabPage
        Return sectionTab45
    End Function
    Friend Sub SetFortySeventhTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab45 = value
    End Sub

    Friend Function GetFortyEighthTab() As System.Windows.Forms.TabPage
        Return sectionTab46
    End Function
    Friend Sub SetFortyEighthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab46 = value
    End Sub

    Friend Function GetFortyNinthTab() As System.Windows.Forms.TabPage
        Return sectionTab47
    End Function
    Friend Sub SetFortyNinthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab47 = value
    End Sub

    Friend Function GetFiftiethTab() As System.Windows.Forms.TabPage
        Return sectionTab48
    End Function
    Friend Sub SetFiftiethTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab48 = value
    End Sub

    Friend Function GetFiftyFirstTab() As System.Windows.Forms.TabPage
        Return sectionTab49
    End Function
    Friend Sub SetFiftyFirstTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab49 = value
    End Sub

    Friend Function GetFiftySecondTab() As System.Windows.Forms.TabPage
        Return sectionTab50
    End Function
    Friend Sub SetFiftySecondTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab50 = value
    End Sub

    Friend Function GetFiftyThirdTab() As System.Windows.Forms.TabPage
        Return sectionTab51
    End Function
    Friend Sub SetFiftyThirdTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab51 = value
    End Sub

    Friend Function GetFiftyFourthTab() As System.Windows.Forms.TabPage
        Return sectionTab52
    End Function
    Friend Sub SetFiftyFourthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab52 = value
    End Sub

    Friend Function GetFiftyFifthTab() As System.Windows.Forms.TabPage
        Return sectionTab53
    End Function
    Friend Sub SetFiftyFifthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab53 = value
    End Sub

    Friend Function GetFiftySixthTab() As System.Windows.Forms.TabPage
        Return sectionTab54
    End Function
    Friend Sub SetFiftySixthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab54 = value
    End Sub

    Friend Function GetFiftySeventhTab() As System.Windows.Forms.TabPage
        Return sectionTab55
    End Function
    Friend Sub SetFiftySeventhTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab55 = value
    End Sub

    Friend Function GetFiftyEighthTab() As System.Windows.Forms.TabPage
        Return sectionTab56
    End Function
    Friend Sub SetFiftyEighthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab56 = value
    End Sub

    Friend Function GetFiftyNinthTab() As System.Windows.Forms.TabPage
        Return sectionTab57
    End Function
    Friend Sub SetFiftyNinthTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab57 = value
    End Sub

    Friend Function GetSixtiethTab() As System.Windows.Forms.TabPage
        Return sectionTab58
    End Function
    Friend Sub SetSixtiethTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab58 = value
    End Sub

    Friend Function GetSixtyFirstTab() As System.Windows.Forms.TabPage
        Return sectionTab59
    End Function
    Friend Sub SetSixtyFirstTab(ByVal value As System.Windows.Forms.TabPage)
        sectionTab59 = value
    End Sub

    Friend Function GetFooterLabel() As System.Windows.Forms.Label
        Return _noDataLabel
    End Function
    Friend Sub SetFooterLabel(ByVal value As System.Windows.Forms.Label)
        _noDataLabel = value
    End Sub
End Class
