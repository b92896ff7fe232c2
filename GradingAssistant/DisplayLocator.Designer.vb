<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplayLocator
    Inherits DisplayWin.DisplayWin

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents rtfMainBook As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UBWordSearch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbTopic As System.Windows.Forms.ComboBox
    Friend WithEvents UGBSelector As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UBBuildLocator As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UBBuildWords As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UGBSelector = New Infragistics.Win.Misc.UltraGroupBox
        Me.UBBuildWords = New Infragistics.Win.Misc.UltraButton
        Me.UBBuildLocator = New Infragistics.Win.Misc.UltraButton
        Me.cmbTopic = New System.Windows.Forms.ComboBox
        Me.UBWordSearch = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.rtfMainBook = New System.Windows.Forms.RichTextBox
        CType(Me.UGBSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGBSelector.SuspendLayout()
        Me.SuspendLayout()
        '
        'UGBSelector
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.SeaGreen
        Me.UGBSelector.Appearance = Appearance5
        Me.UGBSelector.Controls.Add(Me.UBBuildWords)
        Me.UGBSelector.Controls.Add(Me.UBBuildLocator)
        Me.UGBSelector.Controls.Add(Me.cmbTopic)
        Me.UGBSelector.Controls.Add(Me.UBWordSearch)
        Me.UGBSelector.Controls.Add(Me.UltraLabel5)
        Me.UGBSelector.Controls.Add(Me.UltraLabel4)
        Me.UGBSelector.Controls.Add(Me.UltraLabel3)
        Me.UGBSelector.Controls.Add(Me.UltraLabel2)
        Me.UGBSelector.Controls.Add(Me.UltraLabel1)
        Me.UGBSelector.Dock = System.Windows.Forms.DockStyle.Top
        Me.UGBSelector.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UGBSelector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UGBSelector.Location = New System.Drawing.Point(0, 0)
        Me.UGBSelector.Name = "UGBSelector"
        Me.UGBSelector.Size = New System.Drawing.Size(572, 208)
        Me.UGBSelector.SupportThemes = False
        Me.UGBSelector.TabIndex = 0
        Me.UGBSelector.Text = "Word Search"
        '
        'UBBuildWords
        '
        Me.UBBuildWords.Location = New System.Drawing.Point(328, 264)
        Me.UBBuildWords.Name = "UBBuildWords"
        Me.UBBuildWords.Size = New System.Drawing.Size(152, 24)
        Me.UBBuildWords.TabIndex = 8
        Me.UBBuildWords.Text = "Build Word Files"
        Me.UBBuildWords.Visible = False
        '
        'UBBuildLocator
        '
        Me.UBBuildLocator.Location = New System.Drawing.Point(40, 264)
        Me.UBBuildLocator.Name = "UBBuildLocator"
        Me.UBBuildLocator.Size = New System.Drawing.Size(152, 24)
        Me.UBBuildLocator.TabIndex = 7
        Me.UBBuildLocator.Text = "Build Locator"
        Me.UBBuildLocator.Visible = False
        '
        'cmbTopic
        '
        Me.cmbTopic.Location = New System.Drawing.Point(40, 32)
        Me.cmbTopic.Name = "cmbTopic"
        Me.cmbTopic.Size = New System.Drawing.Size(464, 24)
        Me.cmbTopic.TabIndex = 6
        '
        'UBWordSearch
        '
        Me.UBWordSearch.Location = New System.Drawing.Point(184, 168)
        Me.UBWordSearch.Name = "UBWordSearch"
        Me.UBWordSearch.Size = New System.Drawing.Size(152, 24)
        Me.UBWordSearch.TabIndex = 5
        Me.UBWordSearch.Text = "Start Search"
        '
        'UltraLabel5
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(72, 144)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(448, 16)
        Me.UltraLabel5.TabIndex = 4
        Me.UltraLabel5.Text = "4) Click on any of the listed results to locate the matching text"
        '
        'UltraLabel4
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(72, 112)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(448, 32)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "3) Avoid common words such as ""coin"" which will produce many matches unless their" & _
            " are other words"
        '
        'UltraLabel3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(72, 96)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(448, 16)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "2) Place a ""+"" sign to the left of any word that must be present"
        '
        'UltraLabel2
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(72, 80)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(448, 16)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "1) Use as many words as desired separated by at least one space"
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(40, 64)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(192, 16)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Search hints:"
        '
        'rtfMainBook
        '
        Me.rtfMainBook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfMainBook.Location = New System.Drawing.Point(0, 208)
        Me.rtfMainBook.Name = "rtfMainBook"
        Me.rtfMainBook.Size = New System.Drawing.Size(572, 338)
        Me.rtfMainBook.TabIndex = 1
        Me.rtfMainBook.Text = ""
        '
        'DisplayLocator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(572, 546)
        Me.Controls.Add(Me.rtfMainBook)
        Me.Controls.Add(Me.UGBSelector)
        Me.Name = "DisplayLocator"
        CType(Me.UGBSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGBSelector.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
