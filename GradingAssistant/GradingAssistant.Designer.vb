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
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuChapters As System.Windows.Forms.MenuItem
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents UPInstruct As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents PDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents UBAbout As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents rtfUserInstruct As System.Windows.Forms.RichTextBox
    Friend WithEvents UBInstruction As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UBOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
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
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnuChapters = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UPInstruct = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.PDoc = New System.Drawing.Printing.PrintDocument()
        Me.UBAbout = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.UBInstruction = New Infragistics.Win.Misc.UltraButton()
        Me.UBOK = New Infragistics.Win.Misc.UltraButton()
        Me.rtfUserInstruct = New System.Windows.Forms.RichTextBox()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.UBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UBAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UBAbout.SuspendLayout()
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
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuChapters, Me.MenuItem2, Me.MenuItem3, Me.MenuItem8})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem7, Me.MenuItem6})
        Me.MenuItem1.Text = "File"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Exit"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "Print Selected Picture"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "Print Grading Text for Current Coin Type"
        '
        'mnuChapters
        '
        Me.mnuChapters.Index = 1
        Me.mnuChapters.MdiList = True
        Me.mnuChapters.Text = "Window"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "User Instructions"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem12, Me.MenuItem13})
        Me.MenuItem3.Text = "User Preferences"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Display only one window at a time (if checked)"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21})
        Me.MenuItem12.Text = "Change Grading Text Color"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 0
        Me.MenuItem16.Text = "Black"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 1
        Me.MenuItem17.Text = "Dark Blue"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "Dark Red"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 3
        Me.MenuItem19.Text = "Dark Orange"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 4
        Me.MenuItem20.Text = "Dark Purple"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 5
        Me.MenuItem21.Text = "White"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem14, Me.MenuItem15})
        Me.MenuItem13.Text = "Change Grading Text Font Size"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 0
        Me.MenuItem14.Text = "Larger"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 1
        Me.MenuItem15.Text = "Smaller"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 4
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem11, Me.MenuItem10})
        Me.MenuItem8.Text = "About"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Text = "The Grading Assistant V4.0"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "The Authors"
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UPInstruct
        '
        Me.UPInstruct.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UBAbout
        '
        Appearance2.BackColor = System.Drawing.Color.SkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UBAbout.Appearance = Appearance2
        Me.UBAbout.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UBAbout.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.UBAbout.ExpandedSize = New System.Drawing.Size(472, 432)
        Me.UBAbout.Location = New System.Drawing.Point(280, 16)
        Me.UBAbout.Name = "UBAbout"
        Me.UBAbout.Size = New System.Drawing.Size(472, 496)
        Me.UBAbout.TabIndex = 8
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
        Me.Controls.Add(Me.UBAbout)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.UBar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.mnuMain
        Me.Name = "GradingAssistant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Grading Assistant - The Official ANA Grading  Standards"
        CType(Me.UBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UBAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UBAbout.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
