Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its start does, in a fresh copy of the sample data folder, and drives
''' it as a user would.
''' </summary>
Module Program

    ''' <summary>Copies the sample data folder into a new folder and makes that the current one.</summary>
    Function NewDataFolder() As String
        Dim Source As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Source, "Grading Assistant"))
            Source = Path.GetDirectoryName(Source.TrimEnd("/"c))
        Loop
        Dim Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each Name As String In Directory.GetFiles(Path.Combine(Source, "Grading Assistant"), "*", SearchOption.AllDirectories)
            Dim Target As String = Work & "/Grading Assistant" & Name.Substring(Len(Source) + Len("/Grading Assistant"))
            Directory.CreateDirectory(Path.GetDirectoryName(Target))
            File.Copy(Name, Target)
        Next
        Directory.SetCurrentDirectory(Work)
        Return Work & "/Grading Assistant/"
    End Function

    ''' <summary>Starts the main window in the current folder.</summary>
    Function Start() As Grading_Assistant.GradingAssistant
        Dim Main As New Grading_Assistant.GradingAssistant
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>Clicks an item of the explorer bar and returns the child window it leaves active.</summary>
    Function OpenItem(ByVal Main As Grading_Assistant.GradingAssistant, ByVal Group As Integer, ByVal Item As Integer) As Form
        Main.UBar.Groups(Group).Items(Item).Active = True
        Main.UBar.PerformAction(CType(28, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarAction))
        Application.DoEvents()
        Return Main.MdiChildren(Main.MdiChildren.Length - 1)
    End Function

    ''' <summary>Raises a control's event through its protected On... method, as a user's action would.</summary>
    Sub Raise(ByVal Target As Object, ByVal OnMethod As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(OnMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
        Application.DoEvents()
    End Sub

    Sub Click(ByVal Target As Control)
        Raise(Target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks a rich text box on the first place showing Shown, as a user would.</summary>
    Sub ClickOn(ByVal Box As RichTextBox, ByVal Shown As String)
        Box.SelectionStart = Box.Find(Shown)
        Box.ScrollToCaret()
        Dim At As Point = Box.GetPositionFromCharIndex(Box.SelectionStart + 1)
        Raise(Box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, At.X + 1, At.Y + 2, 0))
    End Sub

End Module
