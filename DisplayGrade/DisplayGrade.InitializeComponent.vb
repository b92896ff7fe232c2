Partial Public Class DisplayGrade
    Inherits DisplayWin.DisplayWin

#Region " Windows Forms Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Clicking on an image will place it into the leftmost enlarged window below.", Infragistics.Win.ToolTipImage.[Default], "Enlarge Image", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode19 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode30 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode41 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode52 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode63 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode74 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode85 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode96 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode10 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode11 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode12 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode13 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode14 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode15 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode16 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode17 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode18 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode20 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode21 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode22 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode23 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode24 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode25 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode26 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode27 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode28 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode29 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode31 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode32 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode33 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode34 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode35 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode36 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode37 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode38 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode39 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode40 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode42 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode43 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode44 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode45 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode46 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode47 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode48 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode49 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode50 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode51 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode53 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode54 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode55 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode56 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode57 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode58 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode59 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode60 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode61 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode62 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode64 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode65 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode66 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode67 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode68 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode69 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode70 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode71 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode72 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode73 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode75 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode76 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode77 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode78 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode79 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode80 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode81 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode82 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode83 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode84 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode86 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode87 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode88 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode89 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode90 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode91 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode92 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode93 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode94 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode95 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode97 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode98 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode99 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode100 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode101 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode102 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode103 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode104 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode105 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode106 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULLeft1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULLeft2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULLeft3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULLeft4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULLeft5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULMid1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULMid2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULMid3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULMid4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULMid5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULR1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULR2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULR3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULR4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ULR5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UPBG1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG5 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG4 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG6 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG7 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPBG8 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UEGBConfig = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.UOptArrange = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UEGBCoinType = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.UltraTree1 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UL6AG = New Infragistics.Win.Misc.UltraLabel
        Me.UL6G = New Infragistics.Win.Misc.UltraLabel
        Me.UL6VG = New Infragistics.Win.Misc.UltraLabel
        Me.UL6F = New Infragistics.Win.Misc.UltraLabel
        Me.UL6VF = New Infragistics.Win.Misc.UltraLabel
        Me.UL6EF = New Infragistics.Win.Misc.UltraLabel
        Me.UL6AU = New Infragistics.Win.Misc.UltraLabel
        Me.UL6Unc = New Infragistics.Win.Misc.UltraLabel
        Me.UCEANA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UEGBAdmin = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.UBModText = New Infragistics.Win.Misc.UltraButton
        Me.UBModifyNew = New Infragistics.Win.Misc.UltraButton
        Me.UBReadNew = New Infragistics.Win.Misc.UltraButton
        Me.UTECoinType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UTEStartRec = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UBReadOld = New Infragistics.Win.Misc.UltraButton
        Me.UOptGradeAdmin = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UBAddToNew = New Infragistics.Win.Misc.UltraButton
        Me.UTEGradeText = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UBFocal = New Infragistics.Win.Misc.UltraButton
        Me.UBNotes = New Infragistics.Win.Misc.UltraButton
        Me.UOptSide = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UGBNotes = New Infragistics.Win.Misc.UltraGroupBox
        Me.rtfNotes = New System.Windows.Forms.RichTextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.GBGalLeft = New Infragistics.Win.Misc.UltraGroupBox
        Me.UBSelLeft = New Infragistics.Win.Misc.UltraButton
        Me.UTabGalLeft = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UPBGalLeft = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.GBGalMid = New Infragistics.Win.Misc.UltraGroupBox
        Me.UBSelMid = New Infragistics.Win.Misc.UltraButton
        Me.UTabGalMid = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UPBGalMid = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.GBGalRight = New Infragistics.Win.Misc.UltraGroupBox
        Me.UBSelRight = New Infragistics.Win.Misc.UltraButton
        Me.UTabGalRight = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UPBGalRight = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UPopNotes = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UPopupUserSelect = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UEGUserSelect = New Infragistics.Win.Misc.UltraGroupBox
        Me.UOSUncSelect = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UOptUserSelect = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.OFD1 = New System.Windows.Forms.OpenFileDialog
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UEGBConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UEGBConfig.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.UOptArrange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UEGBCoinType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UEGBCoinType.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel2.SuspendLayout()
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UCEANA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UEGBAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UEGBAdmin.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel3.SuspendLayout()
        CType(Me.UTECoinType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UTEStartRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UOptGradeAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UTEGradeText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UOptSide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UGBNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGBNotes.SuspendLayout()
        CType(Me.GBGalLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGalLeft.SuspendLayout()
        CType(Me.UTabGalLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UTabGalLeft.SuspendLayout()
        CType(Me.GBGalMid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGalMid.SuspendLayout()
        CType(Me.UTabGalMid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UTabGalMid.SuspendLayout()
        CType(Me.GBGalRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGalRight.SuspendLayout()
        CType(Me.UTabGalRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UTabGalRight.SuspendLayout()
        CType(Me.UEGUserSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UEGUserSelect.SuspendLayout()
        CType(Me.UOSUncSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UOptUserSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ULLeft1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(242, 119)
        '
        'ULLeft1
        '
        Me.ULLeft1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULLeft1.Location = New System.Drawing.Point(0, 0)
        Me.ULLeft1.Name = "ULLeft1"
        Me.ULLeft1.Size = New System.Drawing.Size(242, 119)
        Me.ULLeft1.TabIndex = 29
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ULLeft2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(242, 119)
        '
        'ULLeft2
        '
        Me.ULLeft2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULLeft2.Location = New System.Drawing.Point(0, 0)
        Me.ULLeft2.Name = "ULLeft2"
        Me.ULLeft2.Size = New System.Drawing.Size(242, 119)
        Me.ULLeft2.TabIndex = 30
        Me.ULLeft2.Tag = "L1"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.ULLeft3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(242, 119)
        '
        'ULLeft3
        '
        Me.ULLeft3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULLeft3.Location = New System.Drawing.Point(0, 0)
        Me.ULLeft3.Name = "ULLeft3"
        Me.ULLeft3.Size = New System.Drawing.Size(242, 119)
        Me.ULLeft3.TabIndex = 30
        Me.ULLeft3.Tag = "L2"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.ULLeft4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(242, 119)
        '
        'ULLeft4
        '
        Me.ULLeft4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULLeft4.Location = New System.Drawing.Point(0, 0)
        Me.ULLeft4.Name = "ULLeft4"
        Me.ULLeft4.Size = New System.Drawing.Size(242, 119)
        Me.ULLeft4.TabIndex = 30
        Me.ULLeft4.Tag = "L3"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.ULLeft5)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(242, 119)
        '
        'ULLeft5
        '
        Me.ULLeft5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULLeft5.Location = New System.Drawing.Point(0, 0)
        Me.ULLeft5.Name = "ULLeft5"
        Me.ULLeft5.Size = New System.Drawing.Size(242, 119)
        Me.ULLeft5.TabIndex = 30
        Me.ULLeft5.Tag = "L4"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.ULMid1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(2, 23)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(242, 119)
        '
        'ULMid1
        '
        Me.ULMid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULMid1.Location = New System.Drawing.Point(0, 0)
        Me.ULMid1.Name = "ULMid1"
        Me.ULMid1.Size = New System.Drawing.Size(242, 119)
        Me.ULMid1.TabIndex = 30
        Me.ULMid1.Tag = "M0"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.ULMid2)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(242, 119)
        '
        'ULMid2
        '
        Me.ULMid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULMid2.Location = New System.Drawing.Point(0, 0)
        Me.ULMid2.Name = "ULMid2"
        Me.ULMid2.Size = New System.Drawing.Size(242, 119)
        Me.ULMid2.TabIndex = 30
        Me.ULMid2.Tag = "M1"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ULMid3)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(242, 119)
        '
        'ULMid3
        '
        Me.ULMid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULMid3.Location = New System.Drawing.Point(0, 0)
        Me.ULMid3.Name = "ULMid3"
        Me.ULMid3.Size = New System.Drawing.Size(242, 119)
        Me.ULMid3.TabIndex = 30
        Me.ULMid3.Tag = "M2"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.ULMid4)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(242, 119)
        '
        'ULMid4
        '
        Me.ULMid4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULMid4.Location = New System.Drawing.Point(0, 0)
        Me.ULMid4.Name = "ULMid4"
        Me.ULMid4.Size = New System.Drawing.Size(242, 119)
        Me.ULMid4.TabIndex = 31
        Me.ULMid4.Tag = "M3"
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.ULMid5)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(242, 119)
        '
        'ULMid5
        '
        Me.ULMid5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULMid5.Location = New System.Drawing.Point(0, 0)
        Me.ULMid5.Name = "ULMid5"
        Me.ULMid5.Size = New System.Drawing.Size(242, 119)
        Me.ULMid5.TabIndex = 31
        Me.ULMid5.Tag = "M4"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.ULR1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(2, 23)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(242, 119)
        '
        'ULR1
        '
        Me.ULR1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULR1.Location = New System.Drawing.Point(0, 0)
        Me.ULR1.Name = "ULR1"
        Me.ULR1.Size = New System.Drawing.Size(242, 119)
        Me.ULR1.TabIndex = 32
        Me.ULR1.Tag = "R0"
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.ULR2)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(242, 119)
        '
        'ULR2
        '
        Me.ULR2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULR2.Location = New System.Drawing.Point(0, 0)
        Me.ULR2.Name = "ULR2"
        Me.ULR2.Size = New System.Drawing.Size(242, 119)
        Me.ULR2.TabIndex = 32
        Me.ULR2.Tag = "R1"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.ULR3)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(242, 119)
        '
        'ULR3
        '
        Me.ULR3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULR3.Location = New System.Drawing.Point(0, 0)
        Me.ULR3.Name = "ULR3"
        Me.ULR3.Size = New System.Drawing.Size(242, 119)
        Me.ULR3.TabIndex = 32
        Me.ULR3.Tag = "R2"
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.ULR4)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(242, 119)
        '
        'ULR4
        '
        Me.ULR4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULR4.Location = New System.Drawing.Point(0, 0)
        Me.ULR4.Name = "ULR4"
        Me.ULR4.Size = New System.Drawing.Size(242, 119)
        Me.ULR4.TabIndex = 32
        Me.ULR4.Tag = "R3"
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.ULR5)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(242, 119)
        '
        'ULR5
        '
        Me.ULR5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ULR5.Location = New System.Drawing.Point(0, 0)
        Me.ULR5.Name = "ULR5"
        Me.ULR5.Size = New System.Drawing.Size(242, 119)
        Me.ULR5.TabIndex = 32
        Me.ULR5.Tag = "R4"
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'UPBG1
        '
        Me.UPBG1.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG1.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG1.Location = New System.Drawing.Point(1, 0)
        Me.UPBG1.Name = "UPBG1"
        Me.UPBG1.Size = New System.Drawing.Size(80, 79)
        Me.UPBG1.TabIndex = 27
        Me.UPBG1.Tag = "ms"
        UltraToolTipInfo8.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo8.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG1, UltraToolTipInfo8)
        '
        'UPBG5
        '
        Me.UPBG5.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG5.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG5.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG5.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG5.Location = New System.Drawing.Point(321, 0)
        Me.UPBG5.Name = "UPBG5"
        Me.UPBG5.Size = New System.Drawing.Size(80, 79)
        Me.UPBG5.TabIndex = 31
        Me.UPBG5.Tag = "ff"
        UltraToolTipInfo4.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo4.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG5, UltraToolTipInfo4)
        '
        'UPBG4
        '
        Me.UPBG4.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG4.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG4.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG4.Location = New System.Drawing.Point(241, 0)
        Me.UPBG4.Name = "UPBG4"
        Me.UPBG4.Size = New System.Drawing.Size(80, 79)
        Me.UPBG4.TabIndex = 30
        Me.UPBG4.Tag = "vf"
        UltraToolTipInfo5.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo5.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG4, UltraToolTipInfo5)
        '
        'UPBG3
        '
        Me.UPBG3.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG3.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG3.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG3.Location = New System.Drawing.Point(161, 0)
        Me.UPBG3.Name = "UPBG3"
        Me.UPBG3.Size = New System.Drawing.Size(80, 79)
        Me.UPBG3.TabIndex = 29
        Me.UPBG3.Tag = "ef"
        UltraToolTipInfo6.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo6.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG3, UltraToolTipInfo6)
        '
        'UPBG2
        '
        Me.UPBG2.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG2.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG2.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG2.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG2.Location = New System.Drawing.Point(81, 0)
        Me.UPBG2.Name = "UPBG2"
        Me.UPBG2.Size = New System.Drawing.Size(80, 79)
        Me.UPBG2.TabIndex = 28
        Me.UPBG2.Tag = "au"
        UltraToolTipInfo7.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo7.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG2, UltraToolTipInfo7)
        '
        'UPBG6
        '
        Me.UPBG6.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG6.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG6.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG6.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG6.Location = New System.Drawing.Point(401, 0)
        Me.UPBG6.Name = "UPBG6"
        Me.UPBG6.Size = New System.Drawing.Size(80, 79)
        Me.UPBG6.TabIndex = 32
        Me.UPBG6.Tag = "vg"
        UltraToolTipInfo3.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo3.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG6, UltraToolTipInfo3)
        '
        'UPBG7
        '
        Me.UPBG7.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG7.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG7.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG7.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG7.Location = New System.Drawing.Point(481, 0)
        Me.UPBG7.Name = "UPBG7"
        Me.UPBG7.Size = New System.Drawing.Size(80, 79)
        Me.UPBG7.TabIndex = 33
        Me.UPBG7.Tag = "gg"
        UltraToolTipInfo2.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo2.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG7, UltraToolTipInfo2)
        '
        'UPBG8
        '
        Me.UPBG8.BackColor = System.Drawing.SystemColors.Window
        Me.UPBG8.BorderShadowColor = System.Drawing.SystemColors.ActiveCaption
        Me.UPBG8.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UPBG8.Dock = System.Windows.Forms.DockStyle.Left
        Me.UPBG8.Location = New System.Drawing.Point(561, 0)
        Me.UPBG8.Name = "UPBG8"
        Me.UPBG8.Size = New System.Drawing.Size(80, 79)
        Me.UPBG8.TabIndex = 34
        Me.UPBG8.Tag = "ag"
        UltraToolTipInfo1.ToolTipText = "Clicking on an image will place it into the leftmost enlarged window below."
        UltraToolTipInfo1.ToolTipTitle = "Enlarge Image"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UPBG8, UltraToolTipInfo1)
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.UEGBConfig)
        Me.UltraGroupBox1.Controls.Add(Me.UEGBCoinType)
        Me.UltraGroupBox1.Controls.Add(Me.UL6AG)
        Me.UltraGroupBox1.Controls.Add(Me.UL6G)
        Me.UltraGroupBox1.Controls.Add(Me.UL6VG)
        Me.UltraGroupBox1.Controls.Add(Me.UL6F)
        Me.UltraGroupBox1.Controls.Add(Me.UL6VF)
        Me.UltraGroupBox1.Controls.Add(Me.UL6EF)
        Me.UltraGroupBox1.Controls.Add(Me.UL6AU)
        Me.UltraGroupBox1.Controls.Add(Me.UL6Unc)
        Me.UltraGroupBox1.Controls.Add(Me.UCEANA)
        Me.UltraGroupBox1.Controls.Add(Me.UEGBAdmin)
        Me.UltraGroupBox1.Controls.Add(Me.UBFocal)
        Me.UltraGroupBox1.Controls.Add(Me.UBNotes)
        Me.UltraGroupBox1.Controls.Add(Me.UOptSide)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(908, 176)
        Me.UltraGroupBox1.TabIndex = 38
        '
        'UEGBConfig
        '
        Me.UEGBConfig.BackColorInternal = System.Drawing.Color.Transparent
        Me.UEGBConfig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.BackColor2 = System.Drawing.Color.Transparent
        Me.UEGBConfig.ContentAreaAppearance = Appearance32
        Me.UEGBConfig.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.UEGBConfig.Expanded = False
        Me.UEGBConfig.ExpandedSize = New System.Drawing.Size(320, 160)
        Me.UEGBConfig.ForeColor = System.Drawing.Color.White
        Me.UEGBConfig.Location = New System.Drawing.Point(12, 8)
        Me.UEGBConfig.Name = "UEGBConfig"
        Me.UEGBConfig.Size = New System.Drawing.Size(320, 21)
        Me.UEGBConfig.TabIndex = 42
        Me.UEGBConfig.Text = "Grading Image Configuration"
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.UOptArrange)
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(328, 152)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel1.Visible = False
        '
        'UOptArrange
        '
        Me.UOptArrange.Dock = System.Windows.Forms.DockStyle.Fill
        ValueListItem26.DataValue = "0"
        ValueListItem26.DisplayText = "Selected Grade (1 Picture)"
        ValueListItem27.DataValue = "1"
        ValueListItem27.DisplayText = "Selected Grade & Grade Lower (2 Pictures)"
        ValueListItem28.DataValue = "2"
        ValueListItem28.DisplayText = "Two Selected Grade (2 Pictures)"
        ValueListItem29.DataValue = "3"
        ValueListItem29.DisplayText = "Selected Grade & User Image (2 Pictures)"
        ValueListItem30.DataValue = "4"
        ValueListItem30.DisplayText = "Grade Higher, Selected Grade, Grade Lower (3 Pictures)"
        ValueListItem31.DataValue = "5"
        ValueListItem31.DisplayText = "Three Selected Grades"
        ValueListItem32.DataValue = "6"
        ValueListItem32.DisplayText = "Selected Grade, User Image, Grade Lower (3 Pictures)"
        ValueListItem33.DataValue = "7"
        ValueListItem33.DisplayText = "User Image between two Selected Grade (3 Pictures)"
        Me.UOptArrange.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem26, ValueListItem27, ValueListItem28, ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33})
        Me.UOptArrange.ItemSpacingVertical = 2
        Me.UOptArrange.Location = New System.Drawing.Point(0, 0)
        Me.UOptArrange.Name = "UOptArrange"
        Me.UOptArrange.Size = New System.Drawing.Size(328, 152)
        Me.UOptArrange.TabIndex = 0
        '
        'UEGBCoinType
        '
        Me.UEGBCoinType.BackColorInternal = System.Drawing.Color.Transparent
        Me.UEGBCoinType.Controls.Add(Me.UltraExpandableGroupBoxPanel2)
        Me.UEGBCoinType.ExpandedSize = New System.Drawing.Size(248, 152)
        Me.UEGBCoinType.ForeColor = System.Drawing.Color.Black
        Me.UEGBCoinType.Location = New System.Drawing.Point(400, 8)
        Me.UEGBCoinType.Name = "UEGBCoinType"
        Me.UEGBCoinType.Size = New System.Drawing.Size(248, 152)
        Me.UEGBCoinType.TabIndex = 43
        Me.UEGBCoinType.Text = "Coin Type Selection"
        '
        'UltraExpandableGroupBoxPanel2
        '
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.UltraTree1)
        Me.UltraExpandableGroupBoxPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel2.Location = New System.Drawing.Point(3, 19)
        Me.UltraExpandableGroupBoxPanel2.Name = "UltraExpandableGroupBoxPanel2"
        Me.UltraExpandableGroupBoxPanel2.Size = New System.Drawing.Size(242, 130)
        Me.UltraExpandableGroupBoxPanel2.TabIndex = 0
        '
        'UltraTree1
        '
        Me.UltraTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTree1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.UltraTree1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTree1.Name = "UltraTree1"
        Me.UltraTree1.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        UltraTreeNode30.Key = "hc193"
        UltraTreeNode30.Text = "1793 Liberty Cap, Facing Left"
        UltraTreeNode41.Key = "hc197"
        UltraTreeNode41.Text = "1794-1797 Liberty Cap, Facing Right"
        UltraTreeNode52.Key = "hc108"
        UltraTreeNode52.Text = "1800-1808 Draped Bust"
        UltraTreeNode63.Key = "hc136"
        UltraTreeNode63.Text = "1809-1836 Classic Head"
        UltraTreeNode74.Key = "hc157"
        UltraTreeNode74.Text = "1840-1857 Braided Hair"
        UltraTreeNode19.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode30, UltraTreeNode41, UltraTreeNode52, UltraTreeNode63, UltraTreeNode74})
        UltraTreeNode19.Text = "Half Cent"
        UltraTreeNode96.Key = "l__in"
        UltraTreeNode96.Text = "1793 Flowing Hair, Chain Reverse"
        UltraTreeNode2.Key = "l__th"
        UltraTreeNode2.Text = "1793 Flowing Hair, Wreath Reverse"
        UltraTreeNode10.Key = "lcl96"
        UltraTreeNode10.Text = "1793-1796 Liberty Cap"
        UltraTreeNode11.Key = "lcd07"
        UltraTreeNode11.Text = "1796-1807 Draped Bust"
        UltraTreeNode12.Key = "lcc14"
        UltraTreeNode12.Text = "1808-1814 Classic Head"
        UltraTreeNode13.Key = "lcc35"
        UltraTreeNode13.Text = "1816-1836 Liberty Head, Matron Head"
        UltraTreeNode14.Key = "lcb57"
        UltraTreeNode14.Text = "1837-1857 Braided Hair"
        UltraTreeNode85.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode96, UltraTreeNode2, UltraTreeNode10, UltraTreeNode11, UltraTreeNode12, UltraTreeNode13, UltraTreeNode14})
        UltraTreeNode85.Text = "Large Cent"
        UltraTreeNode16.Key = "s__58"
        UltraTreeNode16.Text = "1856-1858 Flying Eagle"
        UltraTreeNode17.Key = "s__09"
        UltraTreeNode17.Text = "1859-1909 Indian Head"
        UltraTreeNode18.Key = "s__te"
        UltraTreeNode18.Text = "1909 to Date Lincoln"
        UltraTreeNode15.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode16, UltraTreeNode17, UltraTreeNode18})
        UltraTreeNode15.Text = "Small Cent"
        UltraTreeNode21.Key = "te873"
        UltraTreeNode21.Text = "1864-1873 Two Cent"
        UltraTreeNode20.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode21})
        UltraTreeNode20.Text = "Two Cent"
        UltraTreeNode23.Key = "t__73"
        UltraTreeNode23.Text = "1851-1873 Silver Three Cent"
        UltraTreeNode24.Key = "t__89"
        UltraTreeNode24.Text = "1865-1889 Nickel Three Cent"
        UltraTreeNode22.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode23, UltraTreeNode24})
        UltraTreeNode22.Text = "Three Cent"
        UltraTreeNode26.Key = "nll83"
        UltraTreeNode26.Text = "1866-1883 Shield"
        UltraTreeNode27.Key = "nlr12"
        UltraTreeNode27.Text = "1883-1912 Liberty Head"
        UltraTreeNode28.Key = "nla38"
        UltraTreeNode28.Text = "1913-1938 Buffalo Nickel"
        UltraTreeNode29.Key = "nlete"
        UltraTreeNode29.Text = "1938-Date Jefferson"
        UltraTreeNode25.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode26, UltraTreeNode27, UltraTreeNode28, UltraTreeNode29})
        UltraTreeNode25.Text = "Nickel"
        UltraTreeNode32.Key = "hdlir"
        UltraTreeNode32.Text = "1794-1795 Flowing Hair"
        UltraTreeNode33.Key = "hdrst"
        UltraTreeNode33.Text = "1796-1797 Draped Bust, Small Eagle"
        UltraTreeNode34.Key = "hdele"
        UltraTreeNode34.Text = "1800-1805 Draped Bust, Heraldic Eagle"
        UltraTreeNode35.Key = "hdast"
        UltraTreeNode35.Text = "1829-1837 Capped Bust"
        UltraTreeNode36.Key = "hdi59"
        UltraTreeNode36.Text = "1837-1859 Liberty Seated"
        UltraTreeNode37.Key = "hdi73"
        UltraTreeNode37.Text = "1860-1873 Liberty Seated"
        UltraTreeNode31.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode32, UltraTreeNode33, UltraTreeNode34, UltraTreeNode35, UltraTreeNode36, UltraTreeNode37})
        UltraTreeNode31.Text = "Half Dime"
        UltraTreeNode39.Key = "dd_97"
        UltraTreeNode39.Text = "1796-1797 Draped Bust, Small Eagle"
        UltraTreeNode40.Key = "dhi07"
        UltraTreeNode40.Text = "1798-1807 Draped Bust, Heraldic Eagle"
        UltraTreeNode42.Key = "dc_37"
        UltraTreeNode42.Text = "1809-1837 Capped Bust"
        UltraTreeNode43.Key = "dsb59"
        UltraTreeNode43.Text = "1837-1860 Liberty Seated"
        UltraTreeNode44.Key = "dsb91"
        UltraTreeNode44.Text = "1860-1891 Liberty Seated"
        UltraTreeNode45.Key = "db_16"
        UltraTreeNode45.Text = "1892-1916 Barber"
        UltraTreeNode46.Key = "dmy45"
        UltraTreeNode46.Text = "1916-1945 Winged Liberty (Mercury)"
        UltraTreeNode47.Key = "drete"
        UltraTreeNode47.Text = "1946 to Date Roosevelt"
        UltraTreeNode38.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode39, UltraTreeNode40, UltraTreeNode42, UltraTreeNode43, UltraTreeNode44, UltraTreeNode45, UltraTreeNode46, UltraTreeNode47})
        UltraTreeNode38.Text = "Dime"
        UltraTreeNode49.Key = "ty_nt"
        UltraTreeNode49.Text = "1875-1878 Liberty Seated"
        UltraTreeNode48.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode49})
        UltraTreeNode48.Text = "Twenty Cent"
        UltraTreeNode51.Key = "qep96"
        UltraTreeNode51.Text = "1796 Draped Bust, Small Eagle"
        UltraTreeNode53.Key = "qea07"
        UltraTreeNode53.Text = "1804-1807 Draped Bust, Heraldic Eagle"
        UltraTreeNode54.Key = "qep28"
        UltraTreeNode54.Text = "1815-1828 Capped Bust, Variety 1"
        UltraTreeNode55.Key = "qep38"
        UltraTreeNode55.Text = "1831-1838 Capped Bust, Variety 2"
        UltraTreeNode56.Key = "qee91"
        UltraTreeNode56.Text = "1838-1891 Liberty Seated"
        UltraTreeNode57.Key = "qeber"
        UltraTreeNode57.Text = "1892-1916 Barber"
        UltraTreeNode58.Key = "qenty"
        UltraTreeNode58.Text = "1916-1917 Standing Liberty,Type1"
        UltraTreeNode59.Key = "qenv2"
        UltraTreeNode59.Text = "1917-1930 Standing Liberty,Type2"
        UltraTreeNode60.Key = "qehon"
        UltraTreeNode60.Text = "1932-Date Washington"
        UltraTreeNode50.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode51, UltraTreeNode53, UltraTreeNode54, UltraTreeNode55, UltraTreeNode56, UltraTreeNode57, UltraTreeNode58, UltraTreeNode59, UltraTreeNode60})
        UltraTreeNode50.Text = "Quarter Dollar"
        UltraTreeNode62.Key = "hfga5"
        UltraTreeNode62.Text = "1794-1795 Flowing Hair"
        UltraTreeNode64.Key = "hd_a7"
        UltraTreeNode64.Text = "1796-1797 Draped Bust, Small Eagle"
        UltraTreeNode65.Key = "hd_07"
        UltraTreeNode65.Text = "1801-1807 Draped Bust, Heraldic Eagle"
        UltraTreeNode66.Key = "hc_36"
        UltraTreeNode66.Text = "1807-1836 Capped Bust, Lettered Edge"
        UltraTreeNode67.Key = "hc_39"
        UltraTreeNode67.Text = "1836-1839 Capped Bust, Reeded Edge"
        UltraTreeNode68.Key = "hly91"
        UltraTreeNode68.Text = "1839-1891 Liberty Seated"
        UltraTreeNode69.Key = "hb_15"
        UltraTreeNode69.Text = "1892-1915 Barber"
        UltraTreeNode70.Key = "hwgty"
        UltraTreeNode70.Text = "1916-1947 Liberty Walking"
        UltraTreeNode71.Key = "hfiin"
        UltraTreeNode71.Text = "1948-1963 Franklin"
        UltraTreeNode72.Key = "hkydy"
        UltraTreeNode72.Text = "1964 to Date Kennedy"
        UltraTreeNode61.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode62, UltraTreeNode64, UltraTreeNode65, UltraTreeNode66, UltraTreeNode67, UltraTreeNode68, UltraTreeNode69, UltraTreeNode70, UltraTreeNode71, UltraTreeNode72})
        UltraTreeNode61.Text = "Half Dollar"
        UltraTreeNode75.Key = "_oha5"
        UltraTreeNode75.Text = "1794-1795 Flowing Hair"
        UltraTreeNode76.Key = "_aua8"
        UltraTreeNode76.Text = "1795-1798 Draped Bust, Small Eagle"
        UltraTreeNode77.Key = "_auic"
        UltraTreeNode77.Text = "1798-1803 Draped Bust, Heraldic Eagle"
        UltraTreeNode78.Key = "_brht"
        UltraTreeNode78.Text = "1836-1839 Gobrecht"
        UltraTreeNode79.Key = "_aity"
        UltraTreeNode79.Text = "1840-1873 Liberty Seated"
        UltraTreeNode80.Key = "_adde"
        UltraTreeNode80.Text = "1873-1885 Trade"
        UltraTreeNode81.Key = "_rgan"
        UltraTreeNode81.Text = "1878-1921 Morgan"
        UltraTreeNode82.Key = "_acce"
        UltraTreeNode82.Text = "1921-1935 Peace"
        UltraTreeNode83.Key = "_seer"
        UltraTreeNode83.Text = "1971-1978 Eisenhower"
        UltraTreeNode84.Key = "_ayny"
        UltraTreeNode84.Text = "1979-1981 Susan B Anthony"
        UltraTreeNode73.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode75, UltraTreeNode76, UltraTreeNode77, UltraTreeNode78, UltraTreeNode79, UltraTreeNode80, UltraTreeNode81, UltraTreeNode82, UltraTreeNode83, UltraTreeNode84})
        UltraTreeNode73.Text = "Dollar"
        UltraTreeNode87.Key = "_lee1"
        UltraTreeNode87.Text = "1849-1854 Type I"
        UltraTreeNode88.Key = "_lee2"
        UltraTreeNode88.Text = "1854-1856 Type II"
        UltraTreeNode89.Key = "_lee3"
        UltraTreeNode89.Text = "1856-1889 Type III"
        UltraTreeNode86.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode87, UltraTreeNode88, UltraTreeNode89})
        UltraTreeNode86.Text = "Gold Dollar"
        UltraTreeNode91.Key = "_lp07"
        UltraTreeNode91.Text = "1796-1807 Capped Bust to Right"
        UltraTreeNode92.Key = "_lp34"
        UltraTreeNode92.Text = "1808-1834 Capped Head to Left"
        UltraTreeNode93.Key = "_ls39"
        UltraTreeNode93.Text = "1834-1839 Classic Head"
        UltraTreeNode94.Key = "_lo07"
        UltraTreeNode94.Text = "1840-1907 Coronet Head"
        UltraTreeNode95.Key = "_li29"
        UltraTreeNode95.Text = "1908-1929 Indian Head"
        UltraTreeNode90.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode91, UltraTreeNode92, UltraTreeNode93, UltraTreeNode94, UltraTreeNode95})
        UltraTreeNode90.Text = "Gold Quarter Eagle"
        UltraTreeNode98.Key = "_lnss"
        UltraTreeNode98.Text = "1854-1889 Indian"
        UltraTreeNode97.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode98})
        UltraTreeNode97.Text = "Gold Three Dollar"
        UltraTreeNode100.Key = "_llle"
        UltraTreeNode100.Text = "1795-1798 Capped Bust to Right"
        UltraTreeNode101.Key = "_lg95"
        UltraTreeNode101.Text = "1795-1807 Capped Bust, Heraldic Eagle"
        UltraTreeNode102.Key = "_pl34"
        UltraTreeNode102.Text = "1807-1834 Capped Bust"
        UltraTreeNode103.Key = "_ls38"
        UltraTreeNode103.Text = "1834-1838 Classic Head"
        UltraTreeNode104.Key = "_loet"
        UltraTreeNode104.Text = "1839-1908 Liberty Head"
        UltraTreeNode105.Key = "_lian"
        UltraTreeNode105.Text = "1908-1929 Indian Head"
        UltraTreeNode99.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode100, UltraTreeNode101, UltraTreeNode102, UltraTreeNode103, UltraTreeNode104, UltraTreeNode105})
        UltraTreeNode99.Text = "Gold Half Eagle"
        UltraTreeNode3.Key = "_oale"
        UltraTreeNode3.Text = "1795-1797 Capped Bust, Small Eagle"
        UltraTreeNode4.Key = "_orle"
        UltraTreeNode4.Text = "1797-1804 Capped Bust, Heraldic Eagle"
        UltraTreeNode5.Key = "_oret"
        UltraTreeNode5.Text = "1838-1907 Liberty Head"
        UltraTreeNode6.Key = "_odan"
        UltraTreeNode6.Text = "1907-1933 Indian Head"
        UltraTreeNode106.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode3, UltraTreeNode4, UltraTreeNode5, UltraTreeNode6})
        UltraTreeNode106.Text = "Gold Eagle"
        UltraTreeNode8.Key = "_obty"
        UltraTreeNode8.Text = "1850-1907 Liberty Head"
        UltraTreeNode9.Key = "_o_ns"
        UltraTreeNode9.Text = "1907-1932 Saint-Gaudens"
        UltraTreeNode7.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode8, UltraTreeNode9})
        UltraTreeNode7.Text = "Gold Double Eagle"
        UltraTreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode19, UltraTreeNode85, UltraTreeNode15, UltraTreeNode20, UltraTreeNode22, UltraTreeNode25, UltraTreeNode31, UltraTreeNode38, UltraTreeNode48, UltraTreeNode50, UltraTreeNode61, UltraTreeNode73, UltraTreeNode86, UltraTreeNode90, UltraTreeNode97, UltraTreeNode99, UltraTreeNode106, UltraTreeNode7})
        UltraTreeNode1.Text = "Coin Type"
        Me.UltraTree1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1})
        Me.UltraTree1.Size = New System.Drawing.Size(242, 130)
        Me.UltraTree1.TabIndex = 0
        '
        'UL6AG
        '
        Me.UL6AG.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6AG.Location = New System.Drawing.Point(590, 120)
        Me.UL6AG.Name = "UL6AG"
        Me.UL6AG.Size = New System.Drawing.Size(37, 16)
        Me.UL6AG.TabIndex = 57
        Me.UL6AG.Text = "AG"
        '
        'UL6G
        '
        Me.UL6G.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6G.Location = New System.Drawing.Point(520, 120)
        Me.UL6G.Name = "UL6G"
        Me.UL6G.Size = New System.Drawing.Size(37, 16)
        Me.UL6G.TabIndex = 55
        Me.UL6G.Text = "G"
        '
        'UL6VG
        '
        Me.UL6VG.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6VG.Location = New System.Drawing.Point(440, 120)
        Me.UL6VG.Name = "UL6VG"
        Me.UL6VG.Size = New System.Drawing.Size(37, 16)
        Me.UL6VG.TabIndex = 54
        Me.UL6VG.Text = "VG"
        '
        'UL6F
        '
        Me.UL6F.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6F.Location = New System.Drawing.Point(370, 120)
        Me.UL6F.Name = "UL6F"
        Me.UL6F.Size = New System.Drawing.Size(37, 16)
        Me.UL6F.TabIndex = 53
        Me.UL6F.Text = "F"
        '
        'UL6VF
        '
        Me.UL6VF.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6VF.Location = New System.Drawing.Point(276, 120)
        Me.UL6VF.Name = "UL6VF"
        Me.UL6VF.Size = New System.Drawing.Size(37, 16)
        Me.UL6VF.TabIndex = 52
        Me.UL6VF.Text = "VF"
        '
        'UL6EF
        '
        Me.UL6EF.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6EF.Location = New System.Drawing.Point(200, 120)
        Me.UL6EF.Name = "UL6EF"
        Me.UL6EF.Size = New System.Drawing.Size(37, 16)
        Me.UL6EF.TabIndex = 51
        Me.UL6EF.Text = "EF"
        '
        'UL6AU
        '
        Me.UL6AU.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6AU.Location = New System.Drawing.Point(120, 120)
        Me.UL6AU.Name = "UL6AU"
        Me.UL6AU.Size = New System.Drawing.Size(37, 16)
        Me.UL6AU.TabIndex = 50
        Me.UL6AU.Text = "AU"
        '
        'UL6Unc
        '
        Me.UL6Unc.BackColorInternal = System.Drawing.Color.Transparent
        Me.UL6Unc.Location = New System.Drawing.Point(35, 120)
        Me.UL6Unc.Name = "UL6Unc"
        Me.UL6Unc.Size = New System.Drawing.Size(37, 16)
        Me.UL6Unc.TabIndex = 49
        Me.UL6Unc.Text = "UNC"
        '
        'UCEANA
        '
        Me.UCEANA.BackColor = System.Drawing.Color.Transparent
        Me.UCEANA.BackColorInternal = System.Drawing.Color.Transparent
        Me.UCEANA.Location = New System.Drawing.Point(664, 134)
        Me.UCEANA.Name = "UCEANA"
        Me.UCEANA.Size = New System.Drawing.Size(107, 23)
        Me.UCEANA.TabIndex = 48
        Me.UCEANA.Text = "Only Use ANA Images"
        '
        'UEGBAdmin
        '
        Me.UEGBAdmin.Controls.Add(Me.UltraExpandableGroupBoxPanel3)
        Me.UEGBAdmin.ExpandedSize = New System.Drawing.Size(704, 336)
        Me.UEGBAdmin.Location = New System.Drawing.Point(16, 152)
        Me.UEGBAdmin.Name = "UEGBAdmin"
        Me.UEGBAdmin.Size = New System.Drawing.Size(704, 336)
        Me.UEGBAdmin.TabIndex = 45
        Me.UEGBAdmin.Text = "Grading Text Administration"
        Me.UEGBAdmin.Visible = False
        '
        'UltraExpandableGroupBoxPanel3
        '
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UBModText)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UBModifyNew)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UBReadNew)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UTECoinType)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UTEStartRec)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UBReadOld)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UOptGradeAdmin)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UBAddToNew)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.UTEGradeText)
        Me.UltraExpandableGroupBoxPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel3.Location = New System.Drawing.Point(3, 19)
        Me.UltraExpandableGroupBoxPanel3.Name = "UltraExpandableGroupBoxPanel3"
        Me.UltraExpandableGroupBoxPanel3.Size = New System.Drawing.Size(698, 314)
        Me.UltraExpandableGroupBoxPanel3.TabIndex = 0
        '
        'UBModText
        '
        Me.UBModText.Location = New System.Drawing.Point(16, 248)
        Me.UBModText.Name = "UBModText"
        Me.UBModText.Size = New System.Drawing.Size(344, 24)
        Me.UBModText.TabIndex = 8
        Me.UBModText.Text = "Modify Selected Text"
        '
        'UBModifyNew
        '
        Me.UBModifyNew.Location = New System.Drawing.Point(208, 280)
        Me.UBModifyNew.Name = "UBModifyNew"
        Me.UBModifyNew.Size = New System.Drawing.Size(152, 24)
        Me.UBModifyNew.TabIndex = 7
        Me.UBModifyNew.Text = "Modify New File"
        '
        'UBReadNew
        '
        Me.UBReadNew.Location = New System.Drawing.Point(16, 40)
        Me.UBReadNew.Name = "UBReadNew"
        Me.UBReadNew.Size = New System.Drawing.Size(240, 24)
        Me.UBReadNew.TabIndex = 6
        Me.UBReadNew.Text = "Load from New File->Starting Record ->"
        '
        'UTECoinType
        '
        Me.UTECoinType.Location = New System.Drawing.Point(376, 8)
        Me.UTECoinType.Name = "UTECoinType"
        Me.UTECoinType.Size = New System.Drawing.Size(304, 21)
        Me.UTECoinType.TabIndex = 5
        Me.UTECoinType.Text = "Coin Type"
        '
        'UTEStartRec
        '
        Me.UTEStartRec.Location = New System.Drawing.Point(272, 8)
        Me.UTEStartRec.Name = "UTEStartRec"
        Me.UTEStartRec.Size = New System.Drawing.Size(72, 21)
        Me.UTEStartRec.TabIndex = 4
        Me.UTEStartRec.Text = "3"
        '
        'UBReadOld
        '
        Me.UBReadOld.Location = New System.Drawing.Point(16, 8)
        Me.UBReadOld.Name = "UBReadOld"
        Me.UBReadOld.Size = New System.Drawing.Size(240, 24)
        Me.UBReadOld.TabIndex = 3
        Me.UBReadOld.Text = "Load from Old File->Starting Record ->"
        Me.UBReadOld.Visible = False
        '
        'UOptGradeAdmin
        '
        ValueListItem2.DataValue = "18"
        ValueListItem2.DisplayText = "AU-58"
        ValueListItem2.Tag = "1"
        ValueListItem3.DataValue = "17"
        ValueListItem3.DisplayText = "AU-55"
        ValueListItem3.Tag = "2"
        ValueListItem4.DataValue = "15"
        ValueListItem4.DisplayText = "AU-50"
        ValueListItem4.Tag = "3"
        ValueListItem5.DataValue = "13"
        ValueListItem5.DisplayText = "EF-45"
        ValueListItem5.Tag = "4"
        ValueListItem6.DataValue = "12"
        ValueListItem6.DisplayText = "EF-40"
        ValueListItem6.Tag = "5"
        ValueListItem7.DataValue = "10"
        ValueListItem7.DisplayText = "VF-30"
        ValueListItem7.Tag = "6"
        ValueListItem8.DataValue = "8"
        ValueListItem8.DisplayText = "VF-20"
        ValueListItem8.Tag = "7"
        ValueListItem9.DataValue = "6"
        ValueListItem9.DisplayText = "F-12"
        ValueListItem9.Tag = "8"
        ValueListItem10.DataValue = "4"
        ValueListItem10.DisplayText = "VG-8"
        ValueListItem10.Tag = "9"
        ValueListItem11.DataValue = "2"
        ValueListItem11.DisplayText = "G-4"
        ValueListItem11.Tag = "10"
        ValueListItem13.DataValue = "1"
        ValueListItem13.DisplayText = "AG-3"
        ValueListItem13.Tag = "11"
        ValueListItem14.DataValue = "19"
        ValueListItem14.DisplayText = "MS-60"
        ValueListItem14.Tag = "16"
        ValueListItem15.DataValue = "20"
        ValueListItem15.DisplayText = "MS-61"
        ValueListItem15.Tag = "13"
        ValueListItem16.DataValue = "21"
        ValueListItem16.DisplayText = "MS-62"
        ValueListItem17.DataValue = "22"
        ValueListItem17.DisplayText = "MS-63"
        ValueListItem17.Tag = "15"
        ValueListItem18.DataValue = "23"
        ValueListItem18.DisplayText = "MS-64"
        ValueListItem19.DataValue = "24"
        ValueListItem19.DisplayText = "MS-65"
        ValueListItem19.Tag = "14"
        ValueListItem20.DataValue = "25"
        ValueListItem20.DisplayText = "MS-66"
        ValueListItem21.DataValue = "26"
        ValueListItem21.DisplayText = "MS-67"
        ValueListItem21.Tag = "13"
        ValueListItem22.DataValue = "27"
        ValueListItem22.DisplayText = "MS-68"
        ValueListItem24.DataValue = "28"
        ValueListItem24.DisplayText = "MS-69"
        ValueListItem25.DataValue = "29"
        ValueListItem25.DisplayText = "MS-70"
        ValueListItem25.Tag = "12"
        Me.UOptGradeAdmin.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22, ValueListItem24, ValueListItem25})
        Me.UOptGradeAdmin.ItemSpacingHorizontal = 30
        Me.UOptGradeAdmin.ItemSpacingVertical = 5
        Me.UOptGradeAdmin.Location = New System.Drawing.Point(376, 72)
        Me.UOptGradeAdmin.Name = "UOptGradeAdmin"
        Me.UOptGradeAdmin.Size = New System.Drawing.Size(152, 216)
        Me.UOptGradeAdmin.TabIndex = 2
        '
        'UBAddToNew
        '
        Me.UBAddToNew.Location = New System.Drawing.Point(16, 280)
        Me.UBAddToNew.Name = "UBAddToNew"
        Me.UBAddToNew.Size = New System.Drawing.Size(152, 24)
        Me.UBAddToNew.TabIndex = 1
        Me.UBAddToNew.Text = "Save to New File"
        '
        'UTEGradeText
        '
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Top"
        Me.UTEGradeText.Appearance = Appearance22
        Me.UTEGradeText.Location = New System.Drawing.Point(16, 72)
        Me.UTEGradeText.Multiline = True
        Me.UTEGradeText.Name = "UTEGradeText"
        Me.UTEGradeText.Size = New System.Drawing.Size(344, 168)
        Me.UTEGradeText.TabIndex = 0
        '
        'UBFocal
        '
        Me.UBFocal.Location = New System.Drawing.Point(664, 104)
        Me.UBFocal.Name = "UBFocal"
        Me.UBFocal.Size = New System.Drawing.Size(80, 24)
        Me.UBFocal.TabIndex = 47
        Me.UBFocal.Text = "Focal Areas"
        '
        'UBNotes
        '
        Me.UBNotes.Location = New System.Drawing.Point(664, 80)
        Me.UBNotes.Name = "UBNotes"
        Me.UBNotes.Size = New System.Drawing.Size(80, 24)
        Me.UBNotes.TabIndex = 46
        Me.UBNotes.Text = "Notes"
        '
        'UOptSide
        '
        Me.UOptSide.BackColor = System.Drawing.Color.Transparent
        Me.UOptSide.BackColorInternal = System.Drawing.Color.Transparent
        Me.UOptSide.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem35.DataValue = "0"
        ValueListItem35.DisplayText = "Obverse"
        ValueListItem36.DataValue = "1"
        ValueListItem36.DisplayText = "Reverse"
        ValueListItem37.DataValue = "2"
        ValueListItem37.DisplayText = "-"
        Me.UOptSide.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem35, ValueListItem36, ValueListItem37})
        Me.UOptSide.ItemSpacingVertical = 3
        Me.UOptSide.Location = New System.Drawing.Point(664, 24)
        Me.UOptSide.Name = "UOptSide"
        Me.UOptSide.Size = New System.Drawing.Size(88, 52)
        Me.UOptSide.TabIndex = 44
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Me.UltraGroupBox2.Controls.Add(Me.UGBNotes)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG8)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG7)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG6)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG5)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG4)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG3)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG2)
        Me.UltraGroupBox2.Controls.Add(Me.UPBG1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 40)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(640, 80)
        Me.UltraGroupBox2.TabIndex = 39
        '
        'UGBNotes
        '
        Me.UGBNotes.Controls.Add(Me.rtfNotes)
        Me.UGBNotes.Location = New System.Drawing.Point(112, 44)
        Me.UGBNotes.Name = "UGBNotes"
        Me.UGBNotes.Size = New System.Drawing.Size(600, 352)
        Me.UGBNotes.TabIndex = 45
        Me.UGBNotes.Text = "Notes"
        Me.UGBNotes.Visible = False
        '
        'rtfNotes
        '
        Me.rtfNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfNotes.Location = New System.Drawing.Point(3, 16)
        Me.rtfNotes.Name = "rtfNotes"
        Me.rtfNotes.Size = New System.Drawing.Size(594, 333)
        Me.rtfNotes.TabIndex = 1
        Me.rtfNotes.Text = ""
        Me.rtfNotes.WordWrap = False
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Aqua
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 176)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(908, 6)
        Me.Splitter1.TabIndex = 39
        Me.Splitter1.TabStop = False
        '
        'GBGalLeft
        '
        Me.GBGalLeft.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Me.GBGalLeft.Controls.Add(Me.UBSelLeft)
        Me.GBGalLeft.Controls.Add(Me.UTabGalLeft)
        Me.GBGalLeft.Controls.Add(Me.UPBGalLeft)
        Me.GBGalLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.GBGalLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBGalLeft.Location = New System.Drawing.Point(0, 182)
        Me.GBGalLeft.Name = "GBGalLeft"
        Me.GBGalLeft.Size = New System.Drawing.Size(248, 509)
        Me.GBGalLeft.TabIndex = 40
        '
        'UBSelLeft
        '
        Me.UBSelLeft.Location = New System.Drawing.Point(40, 56)
        Me.UBSelLeft.Name = "UBSelLeft"
        Me.UBSelLeft.Size = New System.Drawing.Size(168, 128)
        Me.UBSelLeft.TabIndex = 28
        Me.UBSelLeft.Tag = "0"
        Me.UBSelLeft.Text = "Click to select image for this section"
        '
        'UTabGalLeft
        '
        Me.UTabGalLeft.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UTabGalLeft.Controls.Add(Me.UltraTabPageControl1)
        Me.UTabGalLeft.Controls.Add(Me.UltraTabPageControl2)
        Me.UTabGalLeft.Controls.Add(Me.UltraTabPageControl3)
        Me.UTabGalLeft.Controls.Add(Me.UltraTabPageControl4)
        Me.UTabGalLeft.Controls.Add(Me.UltraTabPageControl5)
        Me.UTabGalLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UTabGalLeft.Location = New System.Drawing.Point(1, 364)
        Me.UTabGalLeft.Name = "UTabGalLeft"
        Me.UTabGalLeft.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UTabGalLeft.Size = New System.Drawing.Size(246, 144)
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UTabGalLeft.TabHeaderAreaAppearance = Appearance33
        Me.UTabGalLeft.TabIndex = 27
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab1.ActiveAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab1.Appearance = Appearance35
        UltraTab1.Key = "1"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab8.ActiveAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab8.Appearance = Appearance3
        UltraTab8.Key = "2"
        UltraTab8.TabPage = Me.UltraTabPageControl2
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab9.ActiveAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab9.Appearance = Appearance5
        UltraTab9.Key = "3"
        UltraTab9.TabPage = Me.UltraTabPageControl3
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab10.ActiveAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab10.Appearance = Appearance7
        UltraTab10.Key = "4"
        UltraTab10.TabPage = Me.UltraTabPageControl4
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab11.ActiveAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab11.Appearance = Appearance9
        UltraTab11.Key = "5"
        UltraTab11.TabPage = Me.UltraTabPageControl5
        Me.UTabGalLeft.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab8, UltraTab9, UltraTab10, UltraTab11})
        Me.UTabGalLeft.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(242, 119)
        '
        'UPBGalLeft
        '
        Me.UPBGalLeft.BorderShadowColor = System.Drawing.Color.Empty
        Me.UPBGalLeft.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.UPBGalLeft.DrawBorderShadow = True
        Me.UPBGalLeft.Location = New System.Drawing.Point(0, 8)
        Me.UPBGalLeft.Name = "UPBGalLeft"
        Me.UPBGalLeft.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.UPBGalLeft.Size = New System.Drawing.Size(244, 213)
        Me.UPBGalLeft.TabIndex = 25
        '
        'GBGalMid
        '
        Me.GBGalMid.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Me.GBGalMid.Controls.Add(Me.UBSelMid)
        Me.GBGalMid.Controls.Add(Me.UTabGalMid)
        Me.GBGalMid.Controls.Add(Me.UPBGalMid)
        Me.GBGalMid.Dock = System.Windows.Forms.DockStyle.Left
        Me.GBGalMid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBGalMid.Location = New System.Drawing.Point(248, 182)
        Me.GBGalMid.Name = "GBGalMid"
        Me.GBGalMid.Size = New System.Drawing.Size(248, 509)
        Me.GBGalMid.TabIndex = 41
        '
        'UBSelMid
        '
        Me.UBSelMid.Location = New System.Drawing.Point(40, 56)
        Me.UBSelMid.Name = "UBSelMid"
        Me.UBSelMid.Size = New System.Drawing.Size(168, 128)
        Me.UBSelMid.TabIndex = 44
        Me.UBSelMid.Tag = "1"
        Me.UBSelMid.Text = "Click to select image for this section"
        '
        'UTabGalMid
        '
        Me.UTabGalMid.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UTabGalMid.Controls.Add(Me.UltraTabPageControl6)
        Me.UTabGalMid.Controls.Add(Me.UltraTabPageControl7)
        Me.UTabGalMid.Controls.Add(Me.UltraTabPageControl8)
        Me.UTabGalMid.Controls.Add(Me.UltraTabPageControl9)
        Me.UTabGalMid.Controls.Add(Me.UltraTabPageControl10)
        Me.UTabGalMid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UTabGalMid.Location = New System.Drawing.Point(1, 364)
        Me.UTabGalMid.Name = "UTabGalMid"
        Me.UTabGalMid.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UTabGalMid.Size = New System.Drawing.Size(246, 144)
        Me.UTabGalMid.TabIndex = 28
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab12.ActiveAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab12.Appearance = Appearance11
        UltraTab12.Key = "1"
        UltraTab12.TabPage = Me.UltraTabPageControl6
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab13.ActiveAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab13.Appearance = Appearance13
        UltraTab13.Key = "2"
        UltraTab13.TabPage = Me.UltraTabPageControl7
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab14.ActiveAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab14.Appearance = Appearance15
        UltraTab14.Key = "3"
        UltraTab14.TabPage = Me.UltraTabPageControl8
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab15.ActiveAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab15.Appearance = Appearance17
        UltraTab15.Key = "4"
        UltraTab15.TabPage = Me.UltraTabPageControl9
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab2.ActiveAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab2.Appearance = Appearance19
        UltraTab2.Key = "5"
        UltraTab2.TabPage = Me.UltraTabPageControl10
        Me.UTabGalMid.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab12, UltraTab13, UltraTab14, UltraTab15, UltraTab2})
        Me.UTabGalMid.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(242, 119)
        '
        'UPBGalMid
        '
        Me.UPBGalMid.BorderShadowColor = System.Drawing.Color.Empty
        Me.UPBGalMid.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.UPBGalMid.DrawBorderShadow = True
        Me.UPBGalMid.Location = New System.Drawing.Point(0, 8)
        Me.UPBGalMid.Name = "UPBGalMid"
        Me.UPBGalMid.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.UPBGalMid.Size = New System.Drawing.Size(244, 213)
        Me.UPBGalMid.TabIndex = 26
        '
        'GBGalRight
        '
        Me.GBGalRight.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular
        Me.GBGalRight.Controls.Add(Me.UBSelRight)
        Me.GBGalRight.Controls.Add(Me.UTabGalRight)
        Me.GBGalRight.Controls.Add(Me.UPBGalRight)
        Me.GBGalRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.GBGalRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBGalRight.Location = New System.Drawing.Point(660, 182)
        Me.GBGalRight.Name = "GBGalRight"
        Me.GBGalRight.Size = New System.Drawing.Size(248, 509)
        Me.GBGalRight.TabIndex = 42
        '
        'UBSelRight
        '
        Me.UBSelRight.Location = New System.Drawing.Point(40, 56)
        Me.UBSelRight.Name = "UBSelRight"
        Me.UBSelRight.Size = New System.Drawing.Size(168, 128)
        Me.UBSelRight.TabIndex = 29
        Me.UBSelRight.Tag = "2"
        Me.UBSelRight.Text = "Click to select image for this section"
        '
        'UTabGalRight
        '
        Me.UTabGalRight.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UTabGalRight.Controls.Add(Me.UltraTabPageControl11)
        Me.UTabGalRight.Controls.Add(Me.UltraTabPageControl12)
        Me.UTabGalRight.Controls.Add(Me.UltraTabPageControl13)
        Me.UTabGalRight.Controls.Add(Me.UltraTabPageControl14)
        Me.UTabGalRight.Controls.Add(Me.UltraTabPageControl15)
        Me.UTabGalRight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UTabGalRight.Location = New System.Drawing.Point(1, 364)
        Me.UTabGalRight.Name = "UTabGalRight"
        Me.UTabGalRight.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UTabGalRight.Size = New System.Drawing.Size(246, 144)
        Me.UTabGalRight.TabIndex = 28
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab3.ActiveAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab3.Appearance = Appearance21
        UltraTab3.Key = "1"
        UltraTab3.TabPage = Me.UltraTabPageControl11
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab4.ActiveAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab4.Appearance = Appearance24
        UltraTab4.Key = "2"
        UltraTab4.TabPage = Me.UltraTabPageControl12
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab5.ActiveAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab5.Appearance = Appearance26
        UltraTab5.Key = "3"
        UltraTab5.TabPage = Me.UltraTabPageControl13
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab6.ActiveAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab6.Appearance = Appearance28
        UltraTab6.Key = "4"
        UltraTab6.TabPage = Me.UltraTabPageControl14
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab7.ActiveAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab7.Appearance = Appearance30
        UltraTab7.Key = "5"
        UltraTab7.TabPage = Me.UltraTabPageControl15
        Me.UTabGalRight.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.UTabGalRight.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(242, 119)
        '
        'UPBGalRight
        '
        Me.UPBGalRight.BorderShadowColor = System.Drawing.Color.Empty
        Me.UPBGalRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.UPBGalRight.DrawBorderShadow = True
        Me.UPBGalRight.Location = New System.Drawing.Point(0, 8)
        Me.UPBGalRight.Name = "UPBGalRight"
        Me.UPBGalRight.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.UPBGalRight.Size = New System.Drawing.Size(244, 213)
        Me.UPBGalRight.TabIndex = 27
        '
        'UPopNotes
        '
        Me.UPopNotes.PopupControl = Me.UGBNotes
        Me.UPopNotes.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UPopupUserSelect
        '
        Me.UPopupUserSelect.PopupControl = Me.UEGUserSelect
        Me.UPopupUserSelect.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UEGUserSelect
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.Teal
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UEGUserSelect.Appearance = Appearance31
        Me.UEGUserSelect.Controls.Add(Me.UOSUncSelect)
        Me.UEGUserSelect.Controls.Add(Me.UOptUserSelect)
        Me.UEGUserSelect.Location = New System.Drawing.Point(292, 179)
        Me.UEGUserSelect.Name = "UEGUserSelect"
        Me.UEGUserSelect.Size = New System.Drawing.Size(224, 203)
        Me.UEGUserSelect.TabIndex = 45
        Me.UEGUserSelect.Text = "Select an image"
        Me.UEGUserSelect.Visible = False
        '
        'UOSUncSelect
        '
        ValueListItem1.DataValue = "ms60"
        ValueListItem1.DisplayText = "MS-60"
        ValueListItem1.Tag = "ms60"
        ValueListItem12.DataValue = "ms62"
        ValueListItem12.DisplayText = "MS-62"
        ValueListItem12.Tag = "ms62"
        ValueListItem23.DataValue = "ms63"
        ValueListItem23.DisplayText = "MS-63"
        ValueListItem23.Tag = "ms63"
        ValueListItem34.DataValue = "ms64"
        ValueListItem34.DisplayText = "MS-64"
        ValueListItem34.Tag = "ms64"
        ValueListItem45.DataValue = "ms65"
        ValueListItem45.DisplayText = "MS-65"
        ValueListItem45.Tag = "ms65"
        ValueListItem48.DataValue = "ms66"
        ValueListItem48.DisplayText = "MS-66"
        ValueListItem48.Tag = "ms66"
        ValueListItem49.DataValue = "ms67"
        ValueListItem49.DisplayText = "MS-67"
        ValueListItem49.Tag = "ms67"
        ValueListItem50.DataValue = "ms68"
        ValueListItem50.DisplayText = "MS-68"
        ValueListItem50.Tag = "ms68"
        ValueListItem51.DataValue = "ms69"
        ValueListItem51.DisplayText = "MS-69"
        ValueListItem51.Tag = "ms69"
        Me.UOSUncSelect.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem12, ValueListItem23, ValueListItem34, ValueListItem45, ValueListItem48, ValueListItem49, ValueListItem50, ValueListItem51})
        Me.UOSUncSelect.ItemSpacingVertical = 3
        Me.UOSUncSelect.Location = New System.Drawing.Point(138, 19)
        Me.UOSUncSelect.Name = "UOSUncSelect"
        Me.UOSUncSelect.Size = New System.Drawing.Size(78, 176)
        Me.UOSUncSelect.TabIndex = 2
        Me.UOSUncSelect.TextIndentation = 3
        '
        'UOptUserSelect
        '
        ValueListItem38.DataValue = "ms"
        ValueListItem38.DisplayText = "Unc (Uncirculated)"
        ValueListItem38.Tag = "ms"
        ValueListItem39.DataValue = "au"
        ValueListItem39.DisplayText = "AU (About Unc)"
        ValueListItem39.Tag = "au"
        ValueListItem40.DataValue = "ef"
        ValueListItem40.DisplayText = "EF (Extra Fine)"
        ValueListItem40.Tag = "ef"
        ValueListItem41.DataValue = "vf"
        ValueListItem41.DisplayText = "VF (Very Fine)"
        ValueListItem41.Tag = "vf"
        ValueListItem42.DataValue = "ff"
        ValueListItem42.DisplayText = "F (Fine)"
        ValueListItem42.Tag = "ff"
        ValueListItem43.DataValue = "vg"
        ValueListItem43.DisplayText = "VG (Very Good)"
        ValueListItem43.Tag = "vg"
        ValueListItem44.DataValue = "gg"
        ValueListItem44.DisplayText = "G (Good)"
        ValueListItem44.Tag = "gg"
        ValueListItem46.DataValue = "ag"
        ValueListItem46.DisplayText = "AG (About Good)"
        ValueListItem46.Tag = "ag"
        ValueListItem47.DataValue = "us"
        ValueListItem47.DisplayText = "User Image"
        ValueListItem47.Tag = "us"
        Me.UOptUserSelect.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem38, ValueListItem39, ValueListItem40, ValueListItem41, ValueListItem42, ValueListItem43, ValueListItem44, ValueListItem46, ValueListItem47})
        Me.UOptUserSelect.ItemSpacingVertical = 3
        Me.UOptUserSelect.Location = New System.Drawing.Point(6, 19)
        Me.UOptUserSelect.Name = "UOptUserSelect"
        Me.UOptUserSelect.Size = New System.Drawing.Size(130, 176)
        Me.UOptUserSelect.TabIndex = 1
        Me.UOptUserSelect.TextIndentation = 3
        '
        'DisplayGrade
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSeaGreen
        Me.ClientSize = New System.Drawing.Size(908, 691)
        Me.Controls.Add(Me.UEGUserSelect)
        Me.Controls.Add(Me.GBGalRight)
        Me.Controls.Add(Me.GBGalMid)
        Me.Controls.Add(Me.GBGalLeft)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "DisplayGrade"
        Me.Text = "Official ANA Grading Guide - 6th Edition - Grading Descriptions"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl15.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UEGBConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UEGBConfig.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        CType(Me.UOptArrange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UEGBCoinType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UEGBCoinType.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.ResumeLayout(False)
        CType(Me.UltraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UCEANA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UEGBAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UEGBAdmin.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.PerformLayout()
        CType(Me.UTECoinType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UTEStartRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UOptGradeAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UTEGradeText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UOptSide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UGBNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGBNotes.ResumeLayout(False)
        CType(Me.GBGalLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBGalLeft.ResumeLayout(False)
        CType(Me.UTabGalLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UTabGalLeft.ResumeLayout(False)
        CType(Me.GBGalMid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBGalMid.ResumeLayout(False)
        CType(Me.UTabGalMid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UTabGalMid.ResumeLayout(False)
        CType(Me.GBGalRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBGalRight.ResumeLayout(False)
        CType(Me.UTabGalRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UTabGalRight.ResumeLayout(False)
        CType(Me.UEGUserSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UEGUserSelect.ResumeLayout(False)
        CType(Me.UOSUncSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UOptUserSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
