Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtendYear As System.Windows.Forms.TextBox
    Friend WithEvents txtStartYear As System.Windows.Forms.TextBox
    Friend WithEvents tvwFilter As System.Windows.Forms.TreeView
    Friend WithEvents lblAnnounce As System.Windows.Forms.Label
    Friend WithEvents AnimationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClusterByToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YearToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtAnimRate As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ClusterByMonthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClusterByYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoClusterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveSequenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FederalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CensusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk1970Census As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk1980Census As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk1990Census As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk2000Census As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpacityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CityBoundriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparencyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeighborhoodsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrecintsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrecinctNumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
