Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MiniDicBkgChocolate As ToolStripMenuItem
    Friend WithEvents MiniDicBkgCoral As ToolStripMenuItem
    Friend WithEvents MiniDicBkgCyan As ToolStripMenuItem
    Friend WithEvents MiniDicBkgDarkBlue As ToolStripMenuItem
    Friend WithEvents MiniDicBkgForestGreen As ToolStripMenuItem
    Friend WithEvents MiniDicBkgGold As ToolStripMenuItem
    Friend WithEvents MiniDicBkgGray As ToolStripMenuItem
    Friend WithEvents MiniDicBkgLavender As ToolStripMenuItem
    Friend WithEvents MiniDicBkgPlum As ToolStripMenuItem
    Friend WithEvents MiniDicBkgRoyalBlue As ToolStripMenuItem
    Friend WithEvents MiniDicBkgTomato As ToolStripMenuItem
    Friend WithEvents MiniDicBkgBlack As ToolStripMenuItem
    Friend WithEvents MiniDicBkgWhite As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents RedMiniDicText As ToolStripMenuItem
    Friend WithEvents BlueMiniDicText As ToolStripMenuItem
    Friend WithEvents GreenMiniDicText As ToolStripMenuItem
    Friend WithEvents OrangeMiniDicText As ToolStripMenuItem
    Friend WithEvents YellowMiniDicText As ToolStripMenuItem
    Friend WithEvents AzureMiniDicText As ToolStripMenuItem
    Friend WithEvents BeigeMiniDicText As ToolStripMenuItem
    Friend WithEvents ChartreuseMiniDicText As ToolStripMenuItem
    Friend WithEvents ChocolateMiniDicText As ToolStripMenuItem
    Friend WithEvents CoralMiniDicText As ToolStripMenuItem
    Friend WithEvents CyanMiniDicText As ToolStripMenuItem
    Friend WithEvents DarkBlueMiniDicText As ToolStripMenuItem
    Friend WithEvents ForestGreenMiniDicText As ToolStripMenuItem
    Friend WithEvents GoldMiniDicText As ToolStripMenuItem
    Friend WithEvents GrayMiniDicText As ToolStripMenuItem
    Friend WithEvents LavenderMiniDicText As ToolStripMenuItem
    Friend WithEvents PlumMiniDicText As ToolStripMenuItem
    Friend WithEvents BlackMiniDicText As ToolStripMenuItem
    Friend WithEvents WhiteMiniDicText As ToolStripMenuItem
    Friend WithEvents toolstripGeneralButtons As ToolStrip
    Friend WithEvents toolbutGridSettings As ToolStripButton
    Friend WithEvents toolbutDeleteBug As ToolStripButton
    Friend WithEvents toolbutSortMiniDic As ToolStripButton
    Friend WithEvents toolbutRefreshMinidic As ToolStripButton
    Friend WithEvents toolbutFootnotes As ToolStripButton
    Friend WithEvents toolbutSetup As ToolStripButton
    Friend WithEvents toolbutLithology As ToolStripButton
    Friend WithEvents toolbutPaleoBath As ToolStripButton
End Class
