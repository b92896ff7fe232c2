Partial Class GradingAssistant
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents UBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuChapters As System.Windows.Forms.MenuItem
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents mnuUserInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOneWindow As System.Windows.Forms.MenuItem
    Friend WithEvents UPInstruct As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintPicture As System.Windows.Forms.MenuItem
    Friend WithEvents PDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVersion As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthors As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAboutSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents UEGBAbout As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents rtfUserInstruct As System.Windows.Forms.RichTextBox
    Friend WithEvents UBInstruction As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UBOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents mnuPrintGradingText As System.Windows.Forms.MenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents mnuTextColor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFontSize As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLarger As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSmaller As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBlack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDarkBlue As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDarkRed As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDarkOrange As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDarkPurple As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWhite As System.Windows.Forms.MenuItem
    'Required by the Windows Form Designer
    'Do not modify the following code.  It can be modified using the Windows Form
    'Designer.  
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem30 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem20 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem21 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("May be dragged right or left using the mouse to adjust space allocated to the selecti" & _
                "on bar.", Infragistics.Win.ToolTipImage.Default, "Vertical Separator", Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Click on OK to hide the user instructions window.", Infragistics.Win.ToolTipImage.Default, "OK", Infragistics.Win.DefaultableBoolean.Default)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GradingAssistant))
        Me.UBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuPrintPicture = New System.Windows.Forms.MenuItem()
        Me.mnuPrintGradingText = New System.Windows.Forms.MenuItem()
        Me.mnuChapters = New System.Windows.Forms.MenuItem()
        Me.mnuUserInstructions = New System.Windows.Forms.MenuItem()
        Me.mnuPreferences = New System.Windows.Forms.MenuItem()
        Me.mnuOneWindow = New System.Windows.Forms.MenuItem()
        Me.mnuTextColor = New System.Windows.Forms.MenuItem()
        Me.mnuBlack = New System.Windows.Forms.MenuItem()
        Me.mnuDarkBlue = New System.Windows.Forms.MenuItem()
        Me.mnuDarkRed = New System.Windows.Forms.MenuItem()
        Me.mnuDarkOrange = New System.Windows.Forms.MenuItem()
        Me.mnuDarkPurple = New System.Windows.Forms.MenuItem()
        Me.mnuWhite = New System.Windows.Forms.MenuItem()
        Me.mnuFontSize = New System.Windows.Forms.MenuItem()
        Me.mnuLarger = New System.Windows.Forms.MenuItem()
        Me.mnuSmaller = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.mnuVersion = New System.Windows.Forms.MenuItem()
        Me.mnuAboutSeparator = New System.Windows.Forms.MenuItem()
        Me.mnuAuthors = New System.Windows.Forms.MenuItem()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UPInstruct = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.PDoc = New System.Drawing.Printing.PrintDocument()
        Me.UEGBAbout = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.UBInstruction = New Infragistics.Win.Misc.UltraButton()
        Me.UBOK = New Infragistics.Win.Misc.UltraButton()
        Me.rtfUserInstruct = New System.Windows.Forms.RichTextBox()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.UBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UEGBAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UEGBAbout.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UBar
        '
        Me.UBar.AnimationEnabled = False
        Me.UBar.AnimationSpeed = CType(2, Infragistics.Win.UltraWinExplorerBar.AnimationSpeed)
        Me.UBar.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarItem1.Text = "Circulation Coins"
        UltraExplorerBarItem8.Text = "Commemoratives"
        UltraExplorerBarItem9.Text = "Marketplace Grading"
        UltraExplorerBarItem30.Text = "Uncirculated Grading"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem30})
        UltraExplorerBarGroup1.Text = "Grading Standards"
        UltraExplorerBarItem2.Tag = "Chapter 1"
        UltraExplorerBarItem2.Text = "Credits"
        UltraExplorerBarItem3.Tag = "Chapter 2"
        UltraExplorerBarItem3.Text = "Letter from ANA"
        UltraExplorerBarItem4.Tag = "Chapter 3"
        UltraExplorerBarItem4.Text = "Introduction"
        UltraExplorerBarItem5.Tag = "Chapter 4"
        UltraExplorerBarItem5.Text = "Importance of Grading"
        UltraExplorerBarItem6.Tag = "Chapter 5"
        UltraExplorerBarItem6.Text = "Evolution of Grading Standards"
        UltraExplorerBarItem19.Tag = "Chapter 6"
        UltraExplorerBarItem19.Text = "Basic ANA Grading Techniques"
        UltraExplorerBarItem20.Tag = "Chapter 7"
        UltraExplorerBarItem20.Text = "ANA Standards: Circulation Coins"
        UltraExplorerBarItem21.Tag = "Chapter 8"
        UltraExplorerBarItem21.Text = "ANA Standards: Proof Coins"
        UltraExplorerBarItem10.Tag = "Chapter 9"
        UltraExplorerBarItem10.Text = "Advanced Grading Technques"
        UltraExplorerBarItem11.Tag = "Chapter 10"
        UltraExplorerBarItem11.Text = "Certain Aspects of Grading"
        UltraExplorerBarItem12.Tag = "Chapter 11"
        UltraExplorerBarItem12.Text = "Dictionary of Grading Terms"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem19, UltraExplorerBarItem20, UltraExplorerBarItem21, UltraExplorerBarItem10, UltraExplorerBarItem11, UltraExplorerBarItem12})
        UltraExplorerBarGroup3.Text = "General Grading Information"
        UltraExplorerBarItem14.Tag = "Table of Contents"
        UltraExplorerBarItem14.Text = "Table of Contents"
        UltraExplorerBarItem15.Tag = "Word Search"
        UltraExplorerBarItem15.Text = "Word Search"
        UltraExplorerBarItem16.Tag = "Bookmarks"
        UltraExplorerBarItem16.Text = "Bookmarks"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem14, UltraExplorerBarItem15, UltraExplorerBarItem16})
        UltraExplorerBarGroup4.Text = "Locator"
        Me.UBar.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Me.UBar.Location = New System.Drawing.Point(0, 0)
        Me.UBar.Name = "UBar"
        Me.UBar.Size = New System.Drawing.Size(208, 665)
        Me.UBar.TabIndex = 1
        Me.UBar.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2003
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(208, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(7, 665)
        Me.Splitter1.TabIndex = 2
        Me.Splitter1.TabStop = False
        UltraToolTipInfo1.ToolTipText = "May be dragged right or left using the mouse to adjust space allocated to the se" & _
            "lection bar."
        UltraToolTipInfo1.ToolTipTitle = "Vertical Separator"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.Splitter1, UltraToolTipInfo1)
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuChapters, Me.mnuUserInstructions, Me.mnuPreferences, Me.mnuAbout})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExit, Me.mnuPrintPicture, Me.mnuPrintGradingText})
        Me.mnuFile.Text = "File"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 0
        Me.mnuExit.Text = "Exit"
        '
        'mnuPrintPicture
        '
        Me.mnuPrintPicture.Index = 1
        Me.mnuPrintPicture.Text = "Print Selected Picture"
        '
        'mnuPrintGradingText
        '
        Me.mnuPrintGradingText.Index = 2
        Me.mnuPrintGradingText.Text = "Print Grading Text for Current Coin Type"
        '
        'mnuChapters
        '
        Me.mnuChapters.Index = 1
        Me.mnuChapters.MdiList = True
        Me.mnuChapters.Text = "Window"
        '
        'mnuUserInstructions
        '
        Me.mnuUserInstructions.Index = 2
        Me.mnuUserInstructions.Text = "User Instructions"
        '
        'mnuPreferences
        '
        Me.mnuPreferences.Index = 3
        Me.mnuPreferences.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOneWindow, Me.mnuTextColor, Me.mnuFontSize})
        Me.mnuPreferences.Text = "User Preferences"
        '
        'mnuOneWindow
        '
        Me.mnuOneWindow.Index = 0
        Me.mnuOneWindow.Text = "Display only one window at a time (if checked)"
        '
        'mnuTextColor
        '
        Me.mnuTextColor.Index = 1
        Me.mnuTextColor.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBlack, Me.mnuDarkBlue, Me.mnuDarkRed, Me.mnuDarkOrange, Me.mnuDarkPurple, Me.mnuWhite})
        Me.mnuTextColor.Text = "Change Grading Text Color"
        '
        'mnuBlack
        '
        Me.mnuBlack.Index = 0
        Me.mnuBlack.Text = "Black"
        '
        'mnuDarkBlue
        '
        Me.mnuDarkBlue.Index = 1
        Me.mnuDarkBlue.Text = "Dark Blue"
        '
        'mnuDarkRed
        '
        Me.mnuDarkRed.Index = 2
        Me.mnuDarkRed.Text = "Dark Red"
        '
        'mnuDarkOrange
        '
        Me.mnuDarkOrange.Index = 3
        Me.mnuDarkOrange.Text = "Dark Orange"
        '
        'mnuDarkPurple
        '
        Me.mnuDarkPurple.Index = 4
        Me.mnuDarkPurple.Text = "Dark Purple"
        '
        'mnuWhite
        '
        Me.mnuWhite.Index = 5
        Me.mnuWhite.Text = "White"
        '
        'mnuFontSize
        '
        Me.mnuFontSize.Index = 2
        Me.mnuFontSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLarger, Me.mnuSmaller})
        Me.mnuFontSize.Text = "Change Grading Text Font Size"
        '
        'mnuLarger
        '
        Me.mnuLarger.Index = 0
        Me.mnuLarger.Text = "Larger"
        '
        'mnuSmaller
        '
        Me.mnuSmaller.Index = 1
        Me.mnuSmaller.Text = "Smaller"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 4
        Me.mnuAbout.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuVersion, Me.mnuAboutSeparator, Me.mnuAuthors})
        Me.mnuAbout.Text = "About"
        '
        'mnuVersion
        '
        Me.mnuVersion.Index = 0
        Me.mnuVersion.Text = "The Grading Assistant V4.0"
        '
        'mnuAboutSeparator
        '
        Me.mnuAboutSeparator.Index = 1
        Me.mnuAboutSeparator.Text = "-"
        '
        'mnuAuthors
        '
        Me.mnuAuthors.Index = 2
        Me.mnuAuthors.Text = "The Authors"
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UPInstruct
        '
        Me.UPInstruct.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UEGBAbout
        '
        Appearance2.BackColor = System.Drawing.Color.SkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UEGBAbout.Appearance = Appearance2
        Me.UEGBAbout.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UEGBAbout.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.UEGBAbout.ExpandedSize = New System.Drawing.Size(472, 432)
        Me.UEGBAbout.Location = New System.Drawing.Point(280, 16)
        Me.UEGBAbout.Name = "UEGBAbout"
        Me.UEGBAbout.Size = New System.Drawing.Size(472, 496)
        Me.UEGBAbout.TabIndex = 8
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.UBInstruction)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.UBOK)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.rtfUserInstruct)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(1, 17)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(470, 478)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'UBInstruction
        '
        Me.UBInstruction.Location = New System.Drawing.Point(13, 444)
        Me.UBInstruction.Name = "UBInstruction"
        Me.UBInstruction.Size = New System.Drawing.Size(168, 24)
        Me.UBInstruction.TabIndex = 9
        Me.UBInstruction.Text = "View User Instructions"
        '
        'UBOK
        '
        Me.UBOK.Location = New System.Drawing.Point(401, 444)
        Me.UBOK.Name = "UBOK"
        Me.UBOK.Size = New System.Drawing.Size(56, 24)
        Me.UBOK.TabIndex = 8
        Me.UBOK.Text = "OK"
        UltraToolTipInfo2.ToolTipText = "Click on OK to hide the user instructions window."
        UltraToolTipInfo2.ToolTipTitle = "OK"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UBOK, UltraToolTipInfo2)
        '
        'rtfUserInstruct
        '
        Me.rtfUserInstruct.BackColor = System.Drawing.SystemColors.Window
        Me.rtfUserInstruct.Location = New System.Drawing.Point(8, -12)
        Me.rtfUserInstruct.Name = "rtfUserInstruct"
        Me.rtfUserInstruct.Size = New System.Drawing.Size(454, 448)
        Me.rtfUserInstruct.TabIndex = 7
        Me.rtfUserInstruct.Text = ""
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'GradingAssistant
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(952, 665)
        Me.Controls.Add(Me.UEGBAbout)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.UBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.mnuMain
        Me.Name = "GradingAssistant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Grading Assistant - The Official ANA Grading  Standards"
        CType(Me.UBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UEGBAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UEGBAbout.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
