Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gang Motivated")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Sexual Assault")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Instrumental")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Spousal Attack")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Child Abuse")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Other Family")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Other Known")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Stranger")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Other")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mystery")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Homicide Type (all)", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11})
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Man-Woman")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Woman-Man")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Female-Female")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Male-Male")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Other")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Domestice Relationship (all)", New System.Windows.Forms.TreeNode() {TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17})
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Under 5 Years")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5-9 Years")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("10-14 Years")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("15-19 Years")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("20-24 Years")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("25-29 Years")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("30-34 Years")
        Dim TreeNode26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("35-39 Years")
        Dim TreeNode27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("40-44 Years")
        Dim TreeNode28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("45-49 Years")
        Dim TreeNode29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("50-54 Years")
        Dim TreeNode30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("55-59 Years")
        Dim TreeNode31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("60-64 Years")
        Dim TreeNode32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("65-69 Years")
        Dim TreeNode33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("70-74 Years")
        Dim TreeNode34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("75-79 Years")
        Dim TreeNode35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("80-84 Years")
        Dim TreeNode36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("85 Year and Over")
        Dim TreeNode37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missing")
        Dim TreeNode38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Victim Age (all)", New System.Windows.Forms.TreeNode() {TreeNode19, TreeNode20, TreeNode21, TreeNode22, TreeNode23, TreeNode24, TreeNode25, TreeNode26, TreeNode27, TreeNode28, TreeNode29, TreeNode30, TreeNode31, TreeNode32, TreeNode33, TreeNode34, TreeNode35, TreeNode36, TreeNode37})
        Dim TreeNode39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gender: Male")
        Dim TreeNode40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gender:Female")
        Dim TreeNode41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gender: Unknown")
        Dim TreeNode42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Victim Gender (all)", New System.Windows.Forms.TreeNode() {TreeNode39, TreeNode40, TreeNode41})
        Dim TreeNode43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("White Non-Latino")
        Dim TreeNode44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Black Non-Latino")
        Dim TreeNode45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Latino")
        Dim TreeNode46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Asian, Other")
        Dim TreeNode47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missing")
        Dim TreeNode48 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Victim Race (all)", New System.Windows.Forms.TreeNode() {TreeNode43, TreeNode44, TreeNode45, TreeNode46, TreeNode47})
        Dim TreeNode49 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Record, Other ")
        Dim TreeNode50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Record, Violent Crime")
        Dim TreeNode51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missing")
        Dim TreeNode52 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Victim Arrest Record (all)", New System.Windows.Forms.TreeNode() {TreeNode49, TreeNode50, TreeNode51})
        Dim TreeNode53 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Under 5 Years")
        Dim TreeNode54 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("5-9 Years")
        Dim TreeNode55 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("10-14 Years")
        Dim TreeNode56 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("15-19 Years")
        Dim TreeNode57 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("20-24 Years")
        Dim TreeNode58 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("25-29 Years")
        Dim TreeNode59 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("30-34 Years")
        Dim TreeNode60 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("35-39 Years")
        Dim TreeNode61 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("40-44 Years")
        Dim TreeNode62 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("45-49 Years")
        Dim TreeNode63 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("50-54 Years")
        Dim TreeNode64 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("55-59 Years")
        Dim TreeNode65 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("60-64 Years")
        Dim TreeNode66 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("65-69 Years")
        Dim TreeNode67 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("70-74 Years")
        Dim TreeNode68 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("75-79 Years")
        Dim TreeNode69 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("80-84 Years")
        Dim TreeNode70 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("85 Years and older")
        Dim TreeNode71 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missing")
        Dim TreeNode72 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Offender Age 1 (all)", New System.Windows.Forms.TreeNode() {TreeNode53, TreeNode54, TreeNode55, TreeNode56, TreeNode57, TreeNode58, TreeNode59, TreeNode60, TreeNode61, TreeNode62, TreeNode63, TreeNode64, TreeNode65, TreeNode66, TreeNode67, TreeNode68, TreeNode69, TreeNode70, TreeNode71})
        Dim TreeNode73 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gender: Male")
        Dim TreeNode74 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Gender: Female")
        Dim TreeNode75 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Offender Gender 1 (all)", New System.Windows.Forms.TreeNode() {TreeNode73, TreeNode74})
        Dim TreeNode76 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("White Non-Latino")
        Dim TreeNode77 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Black Non-Latino")
        Dim TreeNode78 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Latino")
        Dim TreeNode79 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Asian, Other")
        Dim TreeNode80 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missing")
        Dim TreeNode81 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Offender Race 1", New System.Windows.Forms.TreeNode() {TreeNode76, TreeNode77, TreeNode78, TreeNode79, TreeNode80})
        Dim TreeNode82 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Record, Other")
        Dim TreeNode83 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Record, Violent")
        Dim TreeNode84 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Missing")
        Dim TreeNode85 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Offender Arrest Record 1", New System.Windows.Forms.TreeNode() {TreeNode82, TreeNode83, TreeNode84})
        Dim TreeNode86 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Male-White")
        Dim TreeNode87 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Male Black")
        Dim TreeNode88 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Male-Latino")
        Dim TreeNode89 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Male-Other")
        Dim TreeNode90 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Female-White")
        Dim TreeNode91 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Female-Black")
        Dim TreeNode92 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Female-Latino")
        Dim TreeNode93 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Female-Other")
        Dim TreeNode94 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Male-Unknown")
        Dim TreeNode95 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Female-Unknown")
        Dim TreeNode96 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Offender 2 Gender-Race ", New System.Windows.Forms.TreeNode() {TreeNode86, TreeNode87, TreeNode88, TreeNode89, TreeNode90, TreeNode91, TreeNode92, TreeNode93, TreeNode94, TreeNode95})
        Dim TreeNode97 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Home")
        Dim TreeNode98 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Hotel")
        Dim TreeNode99 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Indoor, other residential")
        Dim TreeNode100 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tavern")
        Dim TreeNode101 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Indoor, public")
        Dim TreeNode102 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vehicle")
        Dim TreeNode103 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Public transportation")
        Dim TreeNode104 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Street")
        Dim TreeNode105 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Outdoor, other")
        Dim TreeNode106 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Places (all)", New System.Windows.Forms.TreeNode() {TreeNode97, TreeNode98, TreeNode99, TreeNode100, TreeNode101, TreeNode102, TreeNode103, TreeNode104, TreeNode105})
        Dim TreeNode107 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Mystery")
        Dim TreeNode108 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Automatic")
        Dim TreeNode109 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Handgun (non automatic)")
        Dim TreeNode110 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rifle (non automatic)")
        Dim TreeNode111 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shotgun (non automatic)")
        Dim TreeNode112 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Firearm (type unknown)")
        Dim TreeNode113 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Knife, sharp instrument")
        Dim TreeNode114 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Club, blunt instrument")
        Dim TreeNode115 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Arson")
        Dim TreeNode116 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Other weapon")
        Dim TreeNode117 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Hand, fist, feet")
        Dim TreeNode118 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Weapon (all)", New System.Windows.Forms.TreeNode() {TreeNode107, TreeNode108, TreeNode109, TreeNode110, TreeNode111, TreeNode112, TreeNode113, TreeNode114, TreeNode115, TreeNode116, TreeNode117})
        Dim TreeNode119 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1990 Total Population")
        Dim TreeNode120 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Area Land")
        Dim TreeNode121 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1990 Household ")
        Dim TreeNode122 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1990 White")
        Dim TreeNode123 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1990 African American")
        Dim TreeNode124 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1990 Asian")
        Dim TreeNode125 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1990 Hispanic")
        Dim TreeNode126 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("House U")
        Dim TreeNode127 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Worked in Country of Residence")
        Dim TreeNode128 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Worked outside county of residence ")
        Dim TreeNode129 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Worked outside State of residence")
        Dim TreeNode130 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Drove alone")
        Dim TreeNode131 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Carpooled ")
        Dim TreeNode132 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bus or trolley bus ")
        Dim TreeNode133 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Subway or elevated  ")
        Dim TreeNode134 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Railroad")
        Dim TreeNode135 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Motorcycle")
        Dim TreeNode136 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bicycle")
        Dim TreeNode137 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Walked")
        Dim TreeNode138 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Education Less than 9th grade (over 25 years of age)")
        Dim TreeNode139 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Education: 9th to 12th grade, no diploma ")
        Dim TreeNode140 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Education: High school graduate (includes equivalency) ")
        Dim TreeNode141 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Education: Some college, no degree ")
        Dim TreeNode142 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Associate degree")
        Dim TreeNode143 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bachelor's degree ")
        Dim TreeNode144 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Graduate or professional degree ")
        Dim TreeNode145 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("H008001")
        Dim TreeNode146 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("H008002")
        Dim TreeNode147 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Descent: Italian")
        Dim TreeNode148 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Descent: Polish")
        Dim TreeNode149 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Descent: Russian")
        Dim TreeNode150 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Aggregate Household Income in 1989")
        Dim TreeNode151 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PCP Inc")
        Dim TreeNode152 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980 Total Population")
        Dim TreeNode153 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: White")
        Dim TreeNode154 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: African American")
        Dim TreeNode155 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Hispanic")
        Dim TreeNode156 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: HouseU")
        Dim TreeNode157 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Asian")
        Dim TreeNode158 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Perc100")
        Dim TreeNode159 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Italian")
        Dim TreeNode160 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Polish")
        Dim TreeNode161 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Russian")
        Dim TreeNode162 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Drive")
        Dim TreeNode163 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Car Pool")
        Dim TreeNode164 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980:Public Transportation")
        Dim TreeNode165 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Walked")
        Dim TreeNode166 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980:Train or other trans ")
        Dim TreeNode167 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Work at Home")
        Dim TreeNode168 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Element. School Max Education")
        Dim TreeNode169 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: HS 13_80")
        Dim TreeNode170 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: HS 4_80")
        Dim TreeNode171 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("COL_13_80")
        Dim TreeNode172 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("COL 4_80")
        Dim TreeNode173 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("1980: Aggregate Household Income in 1979")
        Dim TreeNode174 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("PCP Inc 1979")
        Dim TreeNode175 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AGGARM80")
        Dim TreeNode176 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AGGEMP80")
        Dim TreeNode177 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AGGUNUM80")
        Dim TreeNode178 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AGGNWR80")
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.statusDate = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.pnlSaveSequenceDia = New System.Windows.Forms.Panel
        Me.Button9 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtSequencPath = New System.Windows.Forms.TextBox
        Me.Panel_Opacity = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.tvwFilter = New System.Windows.Forms.TreeView
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMonthEnd = New System.Windows.Forms.TextBox
        Me.txtMonthStart = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtendYear = New System.Windows.Forms.TextBox
        Me.txtStartYear = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.btnRetrieveFactor = New System.Windows.Forms.Button
        Me.trkCensusFactors2 = New System.Windows.Forms.TrackBar
        Me.Button15 = New System.Windows.Forms.Button
        Me.tvwCensusFactors = New System.Windows.Forms.TreeView
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.chkGenderOffender = New System.Windows.Forms.CheckBox
        Me.chkGenderVictim = New System.Windows.Forms.CheckBox
        Me.chkRaceOffender = New System.Windows.Forms.CheckBox
        Me.chkRaceVictim = New System.Windows.Forms.CheckBox
        Me.lblPopValue = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.trkEventBaseColor = New System.Windows.Forms.TrackBar
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chkShowEventNbrs = New System.Windows.Forms.CheckBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtCurrentHomicide = New System.Windows.Forms.TextBox
        Me.tvwEvents = New System.Windows.Forms.TreeView
        Me.pnlLegend = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.lblLegendBase = New System.Windows.Forms.Label
        Me.lblLegendMax = New System.Windows.Forms.Label
        Me.AxMap1 = New AxMapWinGIS.AxMap
        Me.lblAnnounce = New System.Windows.Forms.Label
        Me.tckCensusFact = New System.Windows.Forms.TrackBar
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FederalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CensusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.chk1970Census = New System.Windows.Forms.ToolStripMenuItem
        Me.chk1980Census = New System.Windows.Forms.ToolStripMenuItem
        Me.chk1990Census = New System.Windows.Forms.ToolStripMenuItem
        Me.chk2000Census = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpacityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CityBoundriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NeighborhoodsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.NamesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrecintsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrecinctNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WardNumberbyPrecinctToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.StreetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.NamesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpacityToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.WardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpacityToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CentralBusinessDistrictToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpacityToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ParksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpacityToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ForestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.NameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.WaterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.LibrariesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.SchoolDistrictsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.CTAStationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CTALinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowCTAColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CTAStationsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.NamesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparencyToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.LandmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.NamesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ListVisibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.SequenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowLegendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LimitByLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LocationCoordinateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HoodDropDown = New System.Windows.Forms.ToolStripMenuItem
        Me.VisualizationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnimationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClusterByToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.YearToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveSequenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SeeLastSelectionCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.btnGetData = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.btnZoomIn = New System.Windows.Forms.ToolStripButton
        Me.btnZoomOut = New System.Windows.Forms.ToolStripButton
        Me.btnPan = New System.Windows.Forms.ToolStripButton
        Me.btnFullExtents = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.btnSavePicture = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ViewTop10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FatalatiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InjuriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DamageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LengthOfPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LongestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WidestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderByDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompleteDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderByForceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DescendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AscendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderByInjuriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DescendingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AscendingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderByDeathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DescendingToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.AscendingToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderByMonthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WidthDescendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LengthDescendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LatitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LongitudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ImportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportShapeFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.txtAnimRate = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ClusterByMonthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClusterByYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NoClusterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.animTimer = New System.Windows.Forms.Timer(Me.components)
        Me.chkGIF = New System.Windows.Forms.CheckBox
        Me.chkJPG = New System.Windows.Forms.CheckBox
        Me.chkBMP = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkUseScreenDims = New System.Windows.Forms.CheckBox
        Me.txtSeqHeight = New System.Windows.Forms.TextBox
        Me.txtSeqWidth = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSequencePath = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnCancelTransparency = New System.Windows.Forms.Button
        Me.btnSetTransparency = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.trkopacity = New System.Windows.Forms.TrackBar
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.pnlSaveSequenceDia.SuspendLayout()
        Me.Panel_Opacity.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.trkCensusFactors2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkEventBaseColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlLegend.SuspendLayout()
        CType(Me.AxMap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tckCensusFact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.trkopacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'StatusStrip1
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusDate, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 594)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(792, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        'statusDate
        Me.statusDate.Name = "statusDate"
        Me.statusDate.Size = New System.Drawing.Size(0, 17)
        'lblStatus
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        'ToolStripContainer1
        'ToolStripContainer1.ContentPanel
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.pnlSaveSequenceDia)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Panel_Opacity)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.SplitContainer2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lblAnnounce)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.tckCensusFact)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(792, 545)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(792, 594)
        Me.ToolStripContainer1.TabIndex = 4
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        'ToolStripContainer1.TopToolStripPanel
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip1)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MainToolStrip)
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.ToolStrip1)
        'pnlSaveSequenceDia
        Me.pnlSaveSequenceDia.Controls.Add(Me.Button9)
        Me.pnlSaveSequenceDia.Controls.Add(Me.chkGIF)
        Me.pnlSaveSequenceDia.Controls.Add(Me.chkJPG)
        Me.pnlSaveSequenceDia.Controls.Add(Me.chkBMP)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Label20)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Label21)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Label22)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Label23)
        Me.pnlSaveSequenceDia.Controls.Add(Me.chkUseScreenDims)
        Me.pnlSaveSequenceDia.Controls.Add(Me.txtSeqHeight)
        Me.pnlSaveSequenceDia.Controls.Add(Me.txtSeqWidth)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Button5)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Button6)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Label24)
        Me.pnlSaveSequenceDia.Controls.Add(Me.Label25)
        Me.pnlSaveSequenceDia.Controls.Add(Me.txtSequencPath)
        Me.pnlSaveSequenceDia.Location = New System.Drawing.Point(254, 106)
        Me.pnlSaveSequenceDia.Name = "pnlSaveSequenceDia"
        Me.pnlSaveSequenceDia.Size = New System.Drawing.Size(283, 190)
        Me.pnlSaveSequenceDia.TabIndex = 18
        Me.pnlSaveSequenceDia.Visible = False
        'Button9
        Me.Button9.Location = New System.Drawing.Point(211, 44)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(68, 19)
        Me.Button9.TabIndex = 15
        Me.Button9.Text = "Browse"
        Me.Button9.UseVisualStyleBackColor = True
        'CheckBox1
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.Location = New System.Drawing.Point(246, 100)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(34, 23)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "GIF"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'CheckBox2
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox2.Location = New System.Drawing.Point(163, 100)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(37, 23)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = "JPG"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'CheckBox3
        Me.CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox3.Location = New System.Drawing.Point(202, 100)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(40, 23)
        Me.CheckBox3.TabIndex = 12
        Me.CheckBox3.Text = "BMP"
        Me.CheckBox3.UseVisualStyleBackColor = True
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(124, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "pixels"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(124, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 13)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "pixels"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(25, 92)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Width"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(25, 117)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "Heigth"
        'CheckBox4
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Location = New System.Drawing.Point(24, 67)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox4.TabIndex = 7
        Me.CheckBox4.Text = "Use screen dimensions"
        Me.CheckBox4.UseVisualStyleBackColor = True
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(66, 115)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(52, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "600"
        'TextBox2
        Me.TextBox2.Location = New System.Drawing.Point(66, 89)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(52, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "800"
        'Button5
        Me.Button5.Location = New System.Drawing.Point(133, 158)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(68, 24)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Cancel"
        Me.Button5.UseVisualStyleBackColor = True
        'Button6
        Me.Button6.Location = New System.Drawing.Point(59, 158)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(68, 24)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Accept"
        Me.Button6.UseVisualStyleBackColor = True
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(99, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Save Sequence"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(18, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "File path:"
        'txtSequencPath
        Me.txtSequencPath.Location = New System.Drawing.Point(21, 44)
        Me.txtSequencPath.Name = "txtSequencPath"
        Me.txtSequencPath.Size = New System.Drawing.Size(186, 20)
        Me.txtSequencPath.TabIndex = 0
        'Panel_Opacity
        Me.Panel_Opacity.Controls.Add(Me.Label26)
        Me.Panel_Opacity.Controls.Add(Me.Label27)
        Me.Panel_Opacity.Controls.Add(Me.Button7)
        Me.Panel_Opacity.Controls.Add(Me.Button8)
        Me.Panel_Opacity.Controls.Add(Me.Label28)
        Me.Panel_Opacity.Controls.Add(Me.trkopacity)
        Me.Panel_Opacity.Location = New System.Drawing.Point(254, 7)
        Me.Panel_Opacity.Name = "Panel_Opacity"
        Me.Panel_Opacity.Size = New System.Drawing.Size(244, 93)
        Me.Panel_Opacity.TabIndex = 17
        Me.Panel_Opacity.Visible = False
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(199, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Visible"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Invisible"
        'Button7
        Me.Button7.Location = New System.Drawing.Point(139, 65)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(68, 24)
        Me.Button7.TabIndex = 3
        Me.Button7.Text = "Cancel"
        Me.Button7.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.Location = New System.Drawing.Point(50, 65)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(68, 24)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "Accept"
        Me.Button8.UseVisualStyleBackColor = True
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(90, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Transparency"
        'TrackBar3
        Me.TrackBar3.Location = New System.Drawing.Point(42, 25)
        Me.TrackBar3.Maximum = 100
        Me.TrackBar3.Minimum = 1
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(165, 45)
        Me.TrackBar3.TabIndex = 0
        Me.TrackBar3.TickFrequency = 5
        Me.TrackBar3.Value = 50
        'SplitContainer2
        Me.SplitContainer2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 13)
        Me.SplitContainer2.Name = "SplitContainer2"
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.Controls.Add(Me.TabControl1)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.Controls.Add(Me.pnlLegend)
        Me.SplitContainer2.Panel2.Controls.Add(Me.AxMap1)
        Me.SplitContainer2.Size = New System.Drawing.Size(777, 529)
        Me.SplitContainer2.SplitterDistance = 235
        Me.SplitContainer2.TabIndex = 16
        'TabControl1
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(4, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(229, 565)
        Me.TabControl1.TabIndex = 12
        'TabPage1
        Me.TabPage1.Controls.Add(Me.Button16)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.tvwFilter)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtMonthEnd)
        Me.TabPage1.Controls.Add(Me.txtMonthStart)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtendYear)
        Me.TabPage1.Controls.Add(Me.txtStartYear)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(221, 539)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Data"
        Me.TabPage1.UseVisualStyleBackColor = True
        'Button16
        Me.Button16.Image = CType(ResourceManager.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(131, 11)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 56)
        Me.Button16.TabIndex = 22
        Me.Button16.Text = "Go"
        Me.Button16.UseVisualStyleBackColor = True
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "End"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(87, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Year"
        'tvwFilter
        Me.tvwFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tvwFilter.CheckBoxes = True
        Me.tvwFilter.FullRowSelect = True
        Me.tvwFilter.HideSelection = False
        Me.tvwFilter.HotTracking = True
        Me.tvwFilter.Location = New System.Drawing.Point(12, 81)
        Me.tvwFilter.Name = "tvwFilter"
        TreeNode1.Name = "Node1"
        TreeNode1.Text = "Gang Motivated"
        TreeNode3.Name = "Node2"
        TreeNode3.Text = "Sexual Assault"
        TreeNode4.Name = "Node3"
        TreeNode4.Text = "Instrumental"
        TreeNode5.Name = "Node4"
        TreeNode5.Text = "Spousal Attack"
        TreeNode6.Name = "Node5"
        TreeNode6.Text = "Child Abuse"
        TreeNode7.Name = "Node6"
        TreeNode7.Text = "Other Family"
        TreeNode8.Name = "Node7"
        TreeNode8.Text = "Other Known"
        TreeNode9.Name = "Node8"
        TreeNode9.Text = "Stranger"
        TreeNode10.Name = "Node9"
        TreeNode10.Text = "Other"
        TreeNode11.Name = "Node999"
        TreeNode11.Text = "Mystery"
        TreeNode12.Checked = True
        TreeNode12.Name = "Homicides"
        TreeNode12.Text = "Homicide Type (all)"
        TreeNode12.ToolTipText = "Describes the broad homicide circumstances (double click to narrow)"
        TreeNode13.Name = "Node1"
        TreeNode13.Text = "Man-Woman"
        TreeNode14.Name = "Node2"
        TreeNode14.Text = "Woman-Man"
        TreeNode15.Name = "Node3"
        TreeNode15.Text = "Female-Female"
        TreeNode16.Name = "Node4"
        TreeNode16.Text = "Male-Male"
        TreeNode17.Name = "Node0"
        TreeNode17.Text = "Other"
        TreeNode18.Checked = True
        TreeNode18.Name = "Domestic Relationships"
        TreeNode18.Text = "Domestice Relationship (all)"
        TreeNode18.ToolTipText = "Described victim to offender relationship (double click to narrow)"
        TreeNode19.Name = "1"
        TreeNode19.Text = "Under 5 Years"
        TreeNode20.Name = "2"
        TreeNode20.Text = "5-9 Years"
        TreeNode21.Name = "3"
        TreeNode21.Text = "10-14 Years"
        TreeNode22.Name = "4"
        TreeNode22.Text = "15-19 Years"
        TreeNode23.Name = "5"
        TreeNode23.Text = "20-24 Years"
        TreeNode24.Name = "6"
        TreeNode24.Text = "25-29 Years"
        TreeNode25.Name = "7"
        TreeNode25.Text = "30-34 Years"
        TreeNode26.Name = "8"
        TreeNode26.Text = "35-39 Years"
        TreeNode27.Name = "9"
        TreeNode27.Text = "40-44 Years"
        TreeNode28.Name = "10"
        TreeNode28.Text = "45-49 Years"
        TreeNode29.Name = "11"
        TreeNode29.Text = "50-54 Years"
        TreeNode30.Name = "12"
        TreeNode30.Text = "55-59 Years"
        TreeNode31.Name = "13"
        TreeNode31.Text = "60-64 Years"
        TreeNode32.Name = "14"
        TreeNode32.Text = "65-69 Years"
        TreeNode33.Name = "15"
        TreeNode33.Text = "70-74 Years"
        TreeNode34.Name = "16"
        TreeNode34.Text = "75-79 Years"
        TreeNode35.Name = "17"
        TreeNode35.Text = "80-84 Years"
        TreeNode36.Name = "18"
        TreeNode36.Text = "85 Year and Over"
        TreeNode37.Name = "999"
        TreeNode37.Text = "Missing"
        TreeNode38.Checked = True
        TreeNode38.Name = "VictimAge"
        TreeNode38.Text = "Victim Age (all)"
        TreeNode38.ToolTipText = "(double click to narrow)"
        TreeNode39.Name = "Node1"
        TreeNode39.Text = "Gender: Male"
        TreeNode40.Name = "Node2"
        TreeNode40.Text = "Gender:Female"
        TreeNode41.Name = "Node3"
        TreeNode41.Text = "Gender: Unknown"
        TreeNode42.Checked = True
        TreeNode42.Name = "VictimsGender"
        TreeNode42.Text = "Victim Gender (all)"
        TreeNode42.ToolTipText = "(double click to narrow)"
        TreeNode43.Name = "Node1"
        TreeNode43.Text = "White Non-Latino"
        TreeNode44.Name = "Node2"
        TreeNode44.Text = "Black Non-Latino"
        TreeNode45.Name = "Node3"
        TreeNode45.Text = "Latino"
        TreeNode46.Name = "Node4"
        TreeNode46.Text = "Asian, Other"
        TreeNode47.Name = "Node5"
        TreeNode47.Text = "Missing"
        TreeNode48.Checked = True
        TreeNode48.Name = "VictimRace"
        TreeNode48.Text = "Victim Race (all)"
        TreeNode48.ToolTipText = "The Race of the Victim (double click to narrow)"
        TreeNode49.Name = "Node1"
        TreeNode49.Text = "Record, Other "
        TreeNode50.Name = "Node2"
        TreeNode50.Text = "Record, Violent Crime"
        TreeNode51.Name = "Node9"
        TreeNode51.Text = "Missing"
        TreeNode52.Checked = True
        TreeNode52.Name = "VictimArrestRecord"
        TreeNode52.Text = "Victim Arrest Record (all)"
        TreeNode52.ToolTipText = "Indicates whether victim has arrest record (not listed for 1965) "
        TreeNode53.Name = "1"
        TreeNode53.Text = "Under 5 Years"
        TreeNode54.Name = "2"
        TreeNode54.Text = "5-9 Years"
        TreeNode55.Name = "3"
        TreeNode55.Text = "10-14 Years"
        TreeNode56.Name = "4"
        TreeNode56.Text = "15-19 Years"
        TreeNode57.Name = "5"
        TreeNode57.Text = "20-24 Years"
        TreeNode58.Name = "6"
        TreeNode58.Text = "25-29 Years"
        TreeNode59.Name = "7"
        TreeNode59.Text = "30-34 Years"
        TreeNode60.Name = "8"
        TreeNode60.Text = "35-39 Years"
        TreeNode61.Name = "9"
        TreeNode61.Text = "40-44 Years"
        TreeNode62.Name = "10"
        TreeNode62.Text = "45-49 Years"
        TreeNode63.Name = "11"
        TreeNode63.Text = "50-54 Years"
        TreeNode64.Name = "12"
        TreeNode64.Text = "55-59 Years"
        TreeNode65.Name = "13"
        TreeNode65.Text = "60-64 Years"
        TreeNode66.Name = "14"
        TreeNode66.Text = "65-69 Years"
        TreeNode67.Name = "15"
        TreeNode67.Text = "70-74 Years"
        TreeNode68.Name = "16"
        TreeNode68.Text = "75-79 Years"
        TreeNode69.Name = "17"
        TreeNode69.Text = "80-84 Years"
        TreeNode70.Name = "18"
        TreeNode70.Text = "85 Years and older"
        TreeNode71.Name = "999"
        TreeNode71.Text = "Missing"
        TreeNode72.Checked = True
        TreeNode72.Name = "Offender1Age"
        TreeNode72.Text = "Offender Age 1 (all)"
        TreeNode72.ToolTipText = "(double click to narrow)"
        TreeNode73.Name = "Node1"
        TreeNode73.Text = "Gender: Male"
        TreeNode74.Name = "Node2"
        TreeNode74.Text = "Gender: Female"
        TreeNode75.Checked = True
        TreeNode75.Name = "OffenderGender"
        TreeNode75.Text = "Offender Gender 1 (all)"
        TreeNode75.ToolTipText = "Gender of First Offender(double click to narrow)"
        TreeNode76.Name = "Node1"
        TreeNode76.Text = "White Non-Latino"
        TreeNode77.Name = "Node2"
        TreeNode77.Text = "Black Non-Latino"
        TreeNode78.Name = "Node3"
        TreeNode78.Text = "Latino"
        TreeNode79.Name = "node4"
        TreeNode79.Text = "Asian, Other"
        TreeNode80.Name = "Node9"
        TreeNode80.Text = "Missing"
        TreeNode81.Checked = True
        TreeNode81.Name = "OffenderRace1"
        TreeNode81.Text = "Offender Race 1"
        TreeNode81.ToolTipText = "(double click to narrow)"
        TreeNode82.Name = "Node1"
        TreeNode82.Text = "Record, Other"
        TreeNode83.Name = "Node2"
        TreeNode83.Text = "Record, Violent"
        TreeNode84.Name = "Node9"
        TreeNode84.Text = "Missing"
        TreeNode85.Checked = True
        TreeNode85.Name = "Offender1Record"
        TreeNode85.Text = "Offender Arrest Record 1"
        TreeNode85.ToolTipText = "(double click to narrow)"
        TreeNode86.Name = "1"
        TreeNode86.Text = "Male-White"
        TreeNode87.Name = "2"
        TreeNode87.Text = "Male Black"
        TreeNode88.Name = "3"
        TreeNode88.Text = "Male-Latino"
        TreeNode89.Name = "4"
        TreeNode89.Text = "Male-Other"
        TreeNode90.Name = "5"
        TreeNode90.Text = "Female-White"
        TreeNode91.Name = "6"
        TreeNode91.Text = "Female-Black"
        TreeNode92.Name = "7"
        TreeNode92.Text = "Female-Latino"
        TreeNode93.Name = "8"
        TreeNode93.Text = "Female-Other"
        TreeNode94.Name = "98"
        TreeNode94.Text = "Male-Unknown"
        TreeNode95.Name = "99"
        TreeNode95.Text = "Female-Unknown"
        TreeNode96.Checked = True
        TreeNode96.Name = "Offender2SexRace"
        TreeNode96.Text = "Offender 2 Gender-Race "
        TreeNode96.ToolTipText = "(double click to narrow)"
        TreeNode97.Name = "Node1"
        TreeNode97.Text = "Home"
        TreeNode98.Name = "Node2"
        TreeNode98.Text = "Hotel"
        TreeNode99.Name = "Node3"
        TreeNode99.Text = "Indoor, other residential"
        TreeNode100.Name = "Node4"
        TreeNode100.Text = "Tavern"
        TreeNode101.Name = "Node5"
        TreeNode101.Text = "Indoor, public"
        TreeNode102.Name = "Node6"
        TreeNode102.Text = "Vehicle"
        TreeNode103.Name = "Node7"
        TreeNode103.Text = "Public transportation"
        TreeNode104.Name = "Node8"
        TreeNode104.Text = "Street"
        TreeNode105.Name = "Node9"
        TreeNode105.Text = "Outdoor, other"
        TreeNode106.Checked = True
        TreeNode106.Name = "PlaceFound"
        TreeNode106.Text = "Places (all)"
        TreeNode106.ToolTipText = "A general description of where the body was found  (double click to narrow)"
        TreeNode107.Name = "0"
        TreeNode107.Text = "Mystery"
        TreeNode108.Name = "1"
        TreeNode108.Text = "Automatic"
        TreeNode109.Name = "2"
        TreeNode109.Text = "Handgun (non automatic)"
        TreeNode110.Name = "3"
        TreeNode110.Text = "Rifle (non automatic)"
        TreeNode111.Name = "4"
        TreeNode111.Text = "Shotgun (non automatic)"
        TreeNode112.Name = "5"
        TreeNode112.Text = "Firearm (type unknown)"
        TreeNode113.Name = "6"
        TreeNode113.Text = "Knife, sharp instrument"
        TreeNode114.Name = "7"
        TreeNode114.Text = "Club, blunt instrument"
        TreeNode115.Name = "8"
        TreeNode115.Text = "Arson"
        TreeNode116.Name = "9"
        TreeNode116.Text = "Other weapon"
        TreeNode117.Name = "10"
        TreeNode117.Text = "Hand, fist, feet"
        TreeNode118.Checked = True
        TreeNode118.Name = "Weapon"
        TreeNode118.Text = "Weapon (all)"
        TreeNode118.ToolTipText = "(double click to narrow)"
        Me.tvwFilter.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode12, TreeNode18, TreeNode38, TreeNode42, TreeNode48, TreeNode52, TreeNode72, TreeNode75, TreeNode81, TreeNode85, TreeNode96, TreeNode106, TreeNode118})
        Me.tvwFilter.ShowNodeToolTips = True
        Me.tvwFilter.ShowRootLines = False
        Me.tvwFilter.Size = New System.Drawing.Size(203, 413)
        Me.tvwFilter.TabIndex = 19
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Start"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Month"
        'txtMonthEnd
        Me.txtMonthEnd.Location = New System.Drawing.Point(41, 45)
        Me.txtMonthEnd.Name = "txtMonthEnd"
        Me.txtMonthEnd.Size = New System.Drawing.Size(23, 20)
        Me.txtMonthEnd.TabIndex = 16
        'txtMonthStart
        Me.txtMonthStart.Location = New System.Drawing.Point(41, 19)
        Me.txtMonthStart.Name = "txtMonthStart"
        Me.txtMonthStart.Size = New System.Drawing.Size(24, 20)
        Me.txtMonthStart.TabIndex = 15
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(70, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "19"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(71, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "19"
        'txtendYear
        Me.txtendYear.Location = New System.Drawing.Point(90, 45)
        Me.txtendYear.MaxLength = 2
        Me.txtendYear.Name = "txtendYear"
        Me.txtendYear.Size = New System.Drawing.Size(25, 20)
        Me.txtendYear.TabIndex = 12
        Me.txtendYear.Text = "66"
        'txtStartYear
        Me.txtStartYear.Location = New System.Drawing.Point(90, 16)
        Me.txtStartYear.MaxLength = 2
        Me.txtStartYear.Name = "txtStartYear"
        Me.txtStartYear.Size = New System.Drawing.Size(25, 20)
        Me.txtStartYear.TabIndex = 11
        Me.txtStartYear.Text = "65"
        'TabPage2
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.lblPopValue)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TrackBar1)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.trkEventBaseColor)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(221, 539)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Visualization"
        Me.TabPage2.UseVisualStyleBackColor = True
        'GroupBox2
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.btnRetrieveFactor)
        Me.GroupBox2.Controls.Add(Me.trkCensusFactors2)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.tvwCensusFactors)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 233)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(202, 359)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Map Factor (from 1980-1990 Census)"
        'Label30
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(124, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "Current Value"
        'btnRetrieveFactor
        Me.btnRetrieveFactor.Location = New System.Drawing.Point(96, 76)
        Me.btnRetrieveFactor.Name = "btnRetrieveFactor"
        Me.btnRetrieveFactor.Size = New System.Drawing.Size(93, 39)
        Me.btnRetrieveFactor.TabIndex = 51
        Me.btnRetrieveFactor.Text = "View"
        Me.btnRetrieveFactor.UseVisualStyleBackColor = True
        'trkCensusFactors2
        Me.trkCensusFactors2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkCensusFactors2.Location = New System.Drawing.Point(6, 25)
        Me.trkCensusFactors2.Maximum = 10000
        Me.trkCensusFactors2.Name = "trkCensusFactors2"
        Me.trkCensusFactors2.Size = New System.Drawing.Size(184, 45)
        Me.trkCensusFactors2.TabIndex = 50
        'Button15
        Me.Button15.Location = New System.Drawing.Point(5, 76)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(92, 39)
        Me.Button15.TabIndex = 49
        Me.Button15.Text = "Scroll Range"
        Me.Button15.UseVisualStyleBackColor = True
        'tvwCensusFactors
        Me.tvwCensusFactors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tvwCensusFactors.FullRowSelect = True
        Me.tvwCensusFactors.Location = New System.Drawing.Point(1, 121)
        Me.tvwCensusFactors.Name = "tvwCensusFactors"
        TreeNode119.Name = "1"
        TreeNode119.Text = "1990 Total Population"
        TreeNode120.Name = "2"
        TreeNode120.Text = "Area Land"
        TreeNode121.Name = "3"
        TreeNode121.Text = "1990 Household "
        TreeNode122.Name = "4"
        TreeNode122.Text = "1990 White"
        TreeNode123.Name = "5"
        TreeNode123.Text = "1990 African American"
        TreeNode124.Name = "6"
        TreeNode124.Text = "1990 Asian"
        TreeNode125.Name = "Node6"
        TreeNode125.Text = "1990 Hispanic"
        TreeNode126.Name = "Node7"
        TreeNode126.Text = "House U"
        TreeNode127.Name = "Node8"
        TreeNode127.Text = "Worked in Country of Residence"
        TreeNode128.Name = "Node9"
        TreeNode128.Text = "Worked outside county of residence "
        TreeNode129.Name = "Node10"
        TreeNode129.Text = "Worked outside State of residence"
        TreeNode130.Name = "Node11"
        TreeNode130.Text = "Drove alone"
        TreeNode131.Name = "Node13"
        TreeNode131.Text = "Carpooled "
        TreeNode132.Name = "Node15"
        TreeNode132.Text = "Bus or trolley bus "
        TreeNode133.Name = "Node16"
        TreeNode133.Text = "Subway or elevated  "
        TreeNode134.Name = "Node17"
        TreeNode134.Text = "Railroad"
        TreeNode135.Name = "Node18"
        TreeNode135.Text = "Motorcycle"
        TreeNode136.Name = "Node19"
        TreeNode136.Text = "Bicycle"
        TreeNode137.Name = "Node20"
        TreeNode137.Text = "Walked"
        TreeNode138.Name = "Node21"
        TreeNode138.Text = "Education Less than 9th grade (over 25 years of age)"
        TreeNode139.Name = "Node22"
        TreeNode139.Text = "Education: 9th to 12th grade, no diploma "
        TreeNode140.Name = "Node23"
        TreeNode140.Text = "Education: High school graduate (includes equivalency) "
        TreeNode141.Name = "Node24"
        TreeNode141.Text = "Education: Some college, no degree "
        TreeNode142.Name = "Node25"
        TreeNode142.Text = "Associate degree"
        TreeNode143.Name = "Node26"
        TreeNode143.Text = "Bachelor's degree "
        TreeNode144.Name = "Node27"
        TreeNode144.Text = "Graduate or professional degree "
        TreeNode145.Name = "Node28"
        TreeNode145.Text = "H008001"
        TreeNode146.Name = "Node29"
        TreeNode146.Text = "H008002"
        TreeNode147.Name = "Node30"
        TreeNode147.Text = "Descent: Italian"
        TreeNode148.Name = "Node31"
        TreeNode148.Text = "Descent: Polish"
        TreeNode149.Name = "Node32"
        TreeNode149.Text = "Descent: Russian"
        TreeNode150.Name = "Node33"
        TreeNode150.Text = "Aggregate Household Income in 1989"
        TreeNode151.Name = "Node34"
        TreeNode151.Text = "PCP Inc"
        TreeNode152.Name = "Node35"
        TreeNode152.Text = "1980 Total Population"
        TreeNode153.Name = "Node36"
        TreeNode153.Text = "1980: White"
        TreeNode154.Name = "Node37"
        TreeNode154.Text = "1980: African American"
        TreeNode155.Name = "Node38"
        TreeNode155.Text = "1980: Hispanic"
        TreeNode156.Name = "Node39"
        TreeNode156.Text = "1980: HouseU"
        TreeNode157.Name = "Node40"
        TreeNode157.Text = "1980: Asian"
        TreeNode158.Name = "Node41"
        TreeNode158.Text = "Perc100"
        TreeNode159.Name = "Node42"
        TreeNode159.Text = "1980: Italian"
        TreeNode160.Name = "Node43"
        TreeNode160.Text = "1980: Polish"
        TreeNode161.Name = "Node44"
        TreeNode161.Text = "1980: Russian"
        TreeNode162.Name = "Node45"
        TreeNode162.Text = "1980: Drive"
        TreeNode163.Name = "Node46"
        TreeNode163.Text = "1980: Car Pool"
        TreeNode164.Name = "Node47"
        TreeNode164.Text = "1980:Public Transportation"
        TreeNode165.Name = "Node48"
        TreeNode165.Text = "1980: Walked"
        TreeNode166.Name = "Node49"
        TreeNode166.Text = "1980:Train or other trans "
        TreeNode167.Name = "Node50"
        TreeNode167.Text = "1980: Work at Home"
        TreeNode168.Name = "Node51"
        TreeNode168.Text = "1980: Element. School Max Education"
        TreeNode169.Name = "Node52"
        TreeNode169.Text = "1980: HS 13_80"
        TreeNode170.Name = "Node53"
        TreeNode170.Text = "1980: HS 4_80"
        TreeNode171.Name = "Node54"
        TreeNode171.Text = "COL_13_80"
        TreeNode172.Name = "Node55"
        TreeNode172.Text = "COL 4_80"
        TreeNode173.Name = "Node56"
        TreeNode173.Text = "1980: Aggregate Household Income in 1979"
        TreeNode174.Name = "Node57"
        TreeNode174.Text = "PCP Inc 1979"
        TreeNode175.Name = "Node58"
        TreeNode175.Text = "AGGARM80"
        TreeNode176.Name = "Node59"
        TreeNode176.Text = "AGGEMP80"
        TreeNode177.Name = "Node60"
        TreeNode177.Text = "AGGUNUM80"
        TreeNode178.Name = "Node61"
        TreeNode178.Text = "AGGNWR80"
        Me.tvwCensusFactors.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode119, TreeNode120, TreeNode121, TreeNode122, TreeNode123, TreeNode124, TreeNode125, TreeNode126, TreeNode127, TreeNode128, TreeNode129, TreeNode130, TreeNode131, TreeNode132, TreeNode133, TreeNode134, TreeNode135, TreeNode136, TreeNode137, TreeNode138, TreeNode139, TreeNode140, TreeNode141, TreeNode142, TreeNode143, TreeNode144, TreeNode145, TreeNode146, TreeNode147, TreeNode148, TreeNode149, TreeNode150, TreeNode151, TreeNode152, TreeNode153, TreeNode154, TreeNode155, TreeNode156, TreeNode157, TreeNode158, TreeNode159, TreeNode160, TreeNode161, TreeNode162, TreeNode163, TreeNode164, TreeNode165, TreeNode166, TreeNode167, TreeNode168, TreeNode169, TreeNode170, TreeNode171, TreeNode172, TreeNode173, TreeNode174, TreeNode175, TreeNode176, TreeNode177, TreeNode178})
        Me.tvwCensusFactors.ShowLines = False
        Me.tvwCensusFactors.ShowPlusMinus = False
        Me.tvwCensusFactors.Size = New System.Drawing.Size(207, 222)
        Me.tvwCensusFactors.TabIndex = 48
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 108)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 13)
        Me.Label19.TabIndex = 46
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(141, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 13)
        Me.Label18.TabIndex = 47
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.chkGenderOffender)
        Me.GroupBox1.Controls.Add(Me.chkGenderVictim)
        Me.GroupBox1.Controls.Add(Me.chkRaceOffender)
        Me.GroupBox1.Controls.Add(Me.chkRaceVictim)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 132)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(202, 95)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Indicate:"
        'Button14
        Me.Button14.Location = New System.Drawing.Point(137, 38)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(38, 25)
        Me.Button14.TabIndex = 46
        Me.Button14.Text = "M?"
        Me.Button14.UseVisualStyleBackColor = True
        'Button13
        Me.Button13.Location = New System.Drawing.Point(97, 38)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(34, 25)
        Me.Button13.TabIndex = 40
        Me.Button13.Text = "AO"
        Me.Button13.UseVisualStyleBackColor = True
        'Button12
        Me.Button12.Location = New System.Drawing.Point(66, 38)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(25, 25)
        Me.Button12.TabIndex = 39
        Me.Button12.Text = "L"
        Me.Button12.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button11.Location = New System.Drawing.Point(37, 38)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(25, 25)
        Me.Button11.TabIndex = 38
        Me.Button11.Text = "B"
        Me.Button11.UseVisualStyleBackColor = False
        'Button10
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(6, 38)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(25, 25)
        Me.Button10.TabIndex = 37
        Me.Button10.Text = "W"
        Me.Button10.UseVisualStyleBackColor = False
        'chkGenderOffender
        Me.chkGenderOffender.AutoSize = True
        Me.chkGenderOffender.Location = New System.Drawing.Point(95, 68)
        Me.chkGenderOffender.Name = "chkGenderOffender"
        Me.chkGenderOffender.Size = New System.Drawing.Size(105, 17)
        Me.chkGenderOffender.TabIndex = 36
        Me.chkGenderOffender.Text = "Gender Offendor"
        Me.chkGenderOffender.UseVisualStyleBackColor = True
        'chkGenderVictim
        Me.chkGenderVictim.AutoSize = True
        Me.chkGenderVictim.Location = New System.Drawing.Point(6, 68)
        Me.chkGenderVictim.Name = "chkGenderVictim"
        Me.chkGenderVictim.Size = New System.Drawing.Size(92, 17)
        Me.chkGenderVictim.TabIndex = 35
        Me.chkGenderVictim.Text = "Gender Victim"
        Me.chkGenderVictim.UseVisualStyleBackColor = True
        'chkRaceOffender
        Me.chkRaceOffender.AutoSize = True
        Me.chkRaceOffender.Location = New System.Drawing.Point(97, 19)
        Me.chkRaceOffender.Name = "chkRaceOffender"
        Me.chkRaceOffender.Size = New System.Drawing.Size(99, 17)
        Me.chkRaceOffender.TabIndex = 34
        Me.chkRaceOffender.Text = "Race Offendor:"
        Me.chkRaceOffender.UseVisualStyleBackColor = True
        'chkRaceVictim
        Me.chkRaceVictim.AutoSize = True
        Me.chkRaceVictim.Location = New System.Drawing.Point(6, 19)
        Me.chkRaceVictim.Name = "chkRaceVictim"
        Me.chkRaceVictim.Size = New System.Drawing.Size(86, 17)
        Me.chkRaceVictim.TabIndex = 33
        Me.chkRaceVictim.Text = "Race Victim:"
        Me.chkRaceVictim.UseVisualStyleBackColor = True
        'lblPopValue
        Me.lblPopValue.AutoSize = True
        Me.lblPopValue.Location = New System.Drawing.Point(82, 68)
        Me.lblPopValue.Name = "lblPopValue"
        Me.lblPopValue.Size = New System.Drawing.Size(0, 13)
        Me.lblPopValue.TabIndex = 27
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Population min:"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Event Intensity"
        'TrackBar1
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.Location = New System.Drawing.Point(59, 81)
        Me.TrackBar1.Maximum = 20000
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(151, 45)
        Me.TrackBar1.SmallChange = 100
        Me.TrackBar1.TabIndex = 24
        Me.TrackBar1.Value = 5000
        'Button1
        Me.Button1.Location = New System.Drawing.Point(6, 81)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 45)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "View"
        Me.Button1.UseVisualStyleBackColor = True
        'trkEventBaseColor
        Me.trkEventBaseColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkEventBaseColor.Location = New System.Drawing.Point(59, 17)
        Me.trkEventBaseColor.Maximum = 200
        Me.trkEventBaseColor.Minimum = 10
        Me.trkEventBaseColor.Name = "trkEventBaseColor"
        Me.trkEventBaseColor.Size = New System.Drawing.Size(155, 45)
        Me.trkEventBaseColor.TabIndex = 0
        Me.trkEventBaseColor.Value = 100
        'TabPage3
        Me.TabPage3.Controls.Add(Me.chkShowEventNbrs)
        Me.TabPage3.Controls.Add(Me.SplitContainer1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(221, 539)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Events"
        Me.TabPage3.UseVisualStyleBackColor = True
        'chkShowEventNbrs
        Me.chkShowEventNbrs.AutoSize = True
        Me.chkShowEventNbrs.Location = New System.Drawing.Point(25, 6)
        Me.chkShowEventNbrs.Name = "chkShowEventNbrs"
        Me.chkShowEventNbrs.Size = New System.Drawing.Size(164, 17)
        Me.chkShowEventNbrs.TabIndex = 1
        Me.chkShowEventNbrs.Text = "Show event numbers on map"
        Me.chkShowEventNbrs.UseVisualStyleBackColor = True
        'SplitContainer1
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCurrentHomicide)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.tvwEvents)
        Me.SplitContainer1.Size = New System.Drawing.Size(210, 484)
        Me.SplitContainer1.SplitterDistance = 107
        Me.SplitContainer1.TabIndex = 0
        'txtCurrentHomicide
        Me.txtCurrentHomicide.AcceptsTab = True
        Me.txtCurrentHomicide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtCurrentHomicide.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCurrentHomicide.Location = New System.Drawing.Point(15, 13)
        Me.txtCurrentHomicide.Multiline = True
        Me.txtCurrentHomicide.Name = "txtCurrentHomicide"
        Me.txtCurrentHomicide.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCurrentHomicide.Size = New System.Drawing.Size(184, 82)
        Me.txtCurrentHomicide.TabIndex = 0
        'tvwEvents
        Me.tvwEvents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tvwEvents.Location = New System.Drawing.Point(12, 14)
        Me.tvwEvents.Name = "tvwEvents"
        Me.tvwEvents.Size = New System.Drawing.Size(186, 309)
        Me.tvwEvents.TabIndex = 0
        'pnlLegend
        Me.pnlLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLegend.Controls.Add(Me.Label29)
        Me.pnlLegend.Controls.Add(Me.Button4)
        Me.pnlLegend.Controls.Add(Me.lblLegendBase)
        Me.pnlLegend.Controls.Add(Me.lblLegendMax)
        Me.pnlLegend.Location = New System.Drawing.Point(12, 437)
        Me.pnlLegend.Name = "pnlLegend"
        Me.pnlLegend.Size = New System.Drawing.Size(90, 80)
        Me.pnlLegend.TabIndex = 3
        Me.pnlLegend.Visible = False
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Legend"
        'Button4
        Me.Button4.Location = New System.Drawing.Point(59, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 21)
        Me.Button4.TabIndex = 2
        Me.Button4.Text = "X"
        Me.Button4.UseVisualStyleBackColor = True
        'lblLegendBase
        Me.lblLegendBase.AutoSize = True
        Me.lblLegendBase.Location = New System.Drawing.Point(12, 51)
        Me.lblLegendBase.Name = "lblLegendBase"
        Me.lblLegendBase.Size = New System.Drawing.Size(13, 13)
        Me.lblLegendBase.TabIndex = 1
        Me.lblLegendBase.Text = "0"
        'lblLegendMax
        Me.lblLegendMax.AutoSize = True
        Me.lblLegendMax.Location = New System.Drawing.Point(12, 29)
        Me.lblLegendMax.Name = "lblLegendMax"
        Me.lblLegendMax.Size = New System.Drawing.Size(13, 13)
        Me.lblLegendMax.TabIndex = 0
        Me.lblLegendMax.Text = "0"
        'AxMap1
        Me.AxMap1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxMap1.Enabled = True
        Me.AxMap1.Location = New System.Drawing.Point(0, 1)
        Me.AxMap1.Name = "AxMap1"
        Me.AxMap1.OcxState = CType(ResourceManager.GetObject("AxMap1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMap1.Size = New System.Drawing.Size(756, 527)
        Me.AxMap1.TabIndex = 2
        'lblAnnounce
        Me.lblAnnounce.AutoSize = True
        Me.lblAnnounce.Location = New System.Drawing.Point(341, 1)
        Me.lblAnnounce.Name = "lblAnnounce"
        Me.lblAnnounce.Size = New System.Drawing.Size(0, 13)
        Me.lblAnnounce.TabIndex = 14
        'tckCensusFact
        Me.tckCensusFact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tckCensusFact.Location = New System.Drawing.Point(109, 435)
        Me.tckCensusFact.Maximum = 20000
        Me.tckCensusFact.Minimum = 1
        Me.tckCensusFact.Name = "tckCensusFact"
        Me.tckCensusFact.Size = New System.Drawing.Size(78, 45)
        Me.tckCensusFact.SmallChange = 100
        Me.tckCensusFact.TabIndex = 29
        Me.tckCensusFact.Value = 5000
        'MenuStrip1
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.VisualizationsToolStripMenuItem, Me.SHelpToolStripMenuItem})
        ' Mono keeps the top panel one row high, so the menu (unstretched, first by TabIndex) and both
        ' tool strips share that row.
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Stretch = False
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveImageToolStripMenuItem, Me.ToolStripSeparator9, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        'SaveImageToolStripMenuItem
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save Image"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(149, 6)
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        'SettingsToolStripMenuItem
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LayerToolStripMenuItem, Me.ListVisibleToolStripMenuItem, Me.ToolStripSeparator11, Me.SequenceToolStripMenuItem, Me.ShowLegendToolStripMenuItem, Me.LimitByLocationToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        'LayerToolStripMenuItem
        Me.LayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FederalToolStripMenuItem, Me.ToolStripSeparator3, Me.CensusToolStripMenuItem, Me.CityBoundriesToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem1, Me.NeighborhoodsToolStripMenuItem, Me.PrecintsToolStripMenuItem, Me.StreetsToolStripMenuItem, Me.WardsToolStripMenuItem, Me.CentralBusinessDistrictToolStripMenuItem, Me.ToolStripSeparator4, Me.ToolStripMenuItem8, Me.ParksToolStripMenuItem, Me.ForestsToolStripMenuItem, Me.WaterToolStripMenuItem, Me.ToolStripSeparator5, Me.LibrariesToolStripMenuItem, Me.SchoolDistrictsToolStripMenuItem, Me.CTAStationsToolStripMenuItem, Me.LandmarksToolStripMenuItem})
        Me.LayerToolStripMenuItem.Name = "LayerToolStripMenuItem"
        Me.LayerToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.LayerToolStripMenuItem.Text = "Layer"
        'FederalToolStripMenuItem
        Me.FederalToolStripMenuItem.Checked = True
        Me.FederalToolStripMenuItem.CheckOnClick = True
        Me.FederalToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FederalToolStripMenuItem.Name = "FederalToolStripMenuItem"
        Me.FederalToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.FederalToolStripMenuItem.Text = "Federal"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(198, 6)
        'CensusToolStripMenuItem
        Me.CensusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ShowToolStripMenuItem13, Me.chk1970Census, Me.chk1980Census, Me.chk1990Census, Me.chk2000Census, Me.ColorToolStripMenuItem14, Me.OpacityToolStripMenuItem})
        Me.CensusToolStripMenuItem.Name = "CensusToolStripMenuItem"
        Me.CensusToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CensusToolStripMenuItem.Text = "    &Census"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Checked = True
        Me.ToolStripMenuItem4.CheckOnClick = True
        Me.ToolStripMenuItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(229, 22)
        Me.ToolStripMenuItem4.Text = "Demographics (1980-1990 Only)"
        'ShowToolStripMenuItem13
        Me.ShowToolStripMenuItem13.Checked = True
        Me.ShowToolStripMenuItem13.CheckOnClick = True
        Me.ShowToolStripMenuItem13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem13.Name = "ShowToolStripMenuItem13"
        Me.ShowToolStripMenuItem13.Size = New System.Drawing.Size(229, 22)
        Me.ShowToolStripMenuItem13.Text = "Show"
        'chk1970Census
        Me.chk1970Census.Checked = True
        Me.chk1970Census.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1970Census.Name = "chk1970Census"
        Me.chk1970Census.Size = New System.Drawing.Size(229, 22)
        Me.chk1970Census.Text = "1960-1970"
        'chk1980Census
        Me.chk1980Census.CheckOnClick = True
        Me.chk1980Census.Name = "chk1980Census"
        Me.chk1980Census.Size = New System.Drawing.Size(229, 22)
        Me.chk1980Census.Text = "1970-1980"
        'chk1990Census
        Me.chk1990Census.CheckOnClick = True
        Me.chk1990Census.Name = "chk1990Census"
        Me.chk1990Census.Size = New System.Drawing.Size(229, 22)
        Me.chk1990Census.Text = "1980-1990"
        'chk2000Census
        Me.chk2000Census.CheckOnClick = True
        Me.chk2000Census.Name = "chk2000Census"
        Me.chk2000Census.Size = New System.Drawing.Size(229, 22)
        Me.chk2000Census.Text = "1990-2000"
        'ColorToolStripMenuItem14
        Me.ColorToolStripMenuItem14.Name = "ColorToolStripMenuItem14"
        Me.ColorToolStripMenuItem14.Size = New System.Drawing.Size(229, 22)
        Me.ColorToolStripMenuItem14.Text = "Color"
        'OpacityToolStripMenuItem
        Me.OpacityToolStripMenuItem.Name = "OpacityToolStripMenuItem"
        Me.OpacityToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.OpacityToolStripMenuItem.Text = "Opacity"
        'CityBoundriesToolStripMenuItem
        Me.CityBoundriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableToolStripMenuItem, Me.ColorToolStripMenuItem, Me.TransparencyToolStripMenuItem1})
        Me.CityBoundriesToolStripMenuItem.Name = "CityBoundriesToolStripMenuItem"
        Me.CityBoundriesToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CityBoundriesToolStripMenuItem.Text = "    City &Boundries"
        'EnableToolStripMenuItem
        Me.EnableToolStripMenuItem.Checked = True
        Me.EnableToolStripMenuItem.CheckOnClick = True
        Me.EnableToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableToolStripMenuItem.Name = "EnableToolStripMenuItem"
        Me.EnableToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.EnableToolStripMenuItem.Text = "Show"
        'ColorToolStripMenuItem
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem.Text = "Color"
        'TransparencyToolStripMenuItem1
        Me.TransparencyToolStripMenuItem1.Name = "TransparencyToolStripMenuItem1"
        Me.TransparencyToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem1.Text = "Transparency"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(198, 6)
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Checked = True
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(201, 22)
        Me.ToolStripMenuItem1.Text = "Local"
        'NeighborhoodsToolStripMenuItem
        Me.NeighborhoodsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.NeighborhoodsToolStripMenuItem.Name = "NeighborhoodsToolStripMenuItem"
        Me.NeighborhoodsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.NeighborhoodsToolStripMenuItem.Text = "    &Neighborhoods"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Checked = True
        Me.ToolStripMenuItem3.CheckOnClick = True
        Me.ToolStripMenuItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem10, Me.NamesToolStripMenuItem3, Me.ColorToolStripMenuItem12, Me.TransparencyToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(98, 22)
        Me.ToolStripMenuItem3.Text = "1978"
        'ShowToolStripMenuItem10
        Me.ShowToolStripMenuItem10.Checked = True
        Me.ShowToolStripMenuItem10.CheckOnClick = True
        Me.ShowToolStripMenuItem10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem10.Name = "ShowToolStripMenuItem10"
        Me.ShowToolStripMenuItem10.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem10.Text = "Names"
        'NamesToolStripMenuItem3
        Me.NamesToolStripMenuItem3.Checked = True
        Me.NamesToolStripMenuItem3.CheckOnClick = True
        Me.NamesToolStripMenuItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NamesToolStripMenuItem3.Name = "NamesToolStripMenuItem3"
        Me.NamesToolStripMenuItem3.Size = New System.Drawing.Size(140, 22)
        Me.NamesToolStripMenuItem3.Text = "Scale"
        'ColorToolStripMenuItem12
        Me.ColorToolStripMenuItem12.Name = "ColorToolStripMenuItem12"
        Me.ColorToolStripMenuItem12.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem12.Text = "Color"
        'TransparencyToolStripMenuItem
        Me.TransparencyToolStripMenuItem.Name = "TransparencyToolStripMenuItem"
        Me.TransparencyToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem.Text = "Transparency"
        'PrecintsToolStripMenuItem
        Me.PrecintsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem, Me.ColorToolStripMenuItem1, Me.TransparencyToolStripMenuItem2})
        Me.PrecintsToolStripMenuItem.Name = "PrecintsToolStripMenuItem"
        Me.PrecintsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.PrecintsToolStripMenuItem.Text = "    &Precints"
        'ShowToolStripMenuItem
        Me.ShowToolStripMenuItem.Checked = True
        Me.ShowToolStripMenuItem.CheckOnClick = True
        Me.ShowToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrecinctNumbersToolStripMenuItem, Me.WardNumberbyPrecinctToolStripMenuItem})
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        'PrecinctNumbersToolStripMenuItem
        Me.PrecinctNumbersToolStripMenuItem.CheckOnClick = True
        Me.PrecinctNumbersToolStripMenuItem.Name = "PrecinctNumbersToolStripMenuItem"
        Me.PrecinctNumbersToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.PrecinctNumbersToolStripMenuItem.Text = "Precinct Numbers"
        'WardNumberbyPrecinctToolStripMenuItem
        Me.WardNumberbyPrecinctToolStripMenuItem.CheckOnClick = True
        Me.WardNumberbyPrecinctToolStripMenuItem.Name = "WardNumberbyPrecinctToolStripMenuItem"
        Me.WardNumberbyPrecinctToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.WardNumberbyPrecinctToolStripMenuItem.Text = "Ward Number (by Precinct)"
        'ColorToolStripMenuItem1
        Me.ColorToolStripMenuItem1.Name = "ColorToolStripMenuItem1"
        Me.ColorToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem1.Text = "Color"
        'TransparencyToolStripMenuItem2
        Me.TransparencyToolStripMenuItem2.Name = "TransparencyToolStripMenuItem2"
        Me.TransparencyToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem2.Text = "Transparency"
        'StreetsToolStripMenuItem
        Me.StreetsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem11, Me.ColorToolStripMenuItem13, Me.OpacityToolStripMenuItem1})
        Me.StreetsToolStripMenuItem.Name = "StreetsToolStripMenuItem"
        Me.StreetsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.StreetsToolStripMenuItem.Text = "    &Streets"
        'ShowToolStripMenuItem11
        Me.ShowToolStripMenuItem11.Checked = True
        Me.ShowToolStripMenuItem11.CheckOnClick = True
        Me.ShowToolStripMenuItem11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NamesToolStripMenuItem, Me.AdjustToolStripMenuItem})
        Me.ShowToolStripMenuItem11.Name = "ShowToolStripMenuItem11"
        Me.ShowToolStripMenuItem11.Size = New System.Drawing.Size(111, 22)
        Me.ShowToolStripMenuItem11.Text = "Show"
        'NamesToolStripMenuItem
        Me.NamesToolStripMenuItem.CheckOnClick = True
        Me.NamesToolStripMenuItem.Name = "NamesToolStripMenuItem"
        Me.NamesToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.NamesToolStripMenuItem.Text = "Names"
        'AdjustToolStripMenuItem
        Me.AdjustToolStripMenuItem.Checked = True
        Me.AdjustToolStripMenuItem.CheckOnClick = True
        Me.AdjustToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AdjustToolStripMenuItem.Name = "AdjustToolStripMenuItem"
        Me.AdjustToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.AdjustToolStripMenuItem.Text = "Scale"
        'ColorToolStripMenuItem13
        Me.ColorToolStripMenuItem13.Name = "ColorToolStripMenuItem13"
        Me.ColorToolStripMenuItem13.Size = New System.Drawing.Size(111, 22)
        Me.ColorToolStripMenuItem13.Text = "Color"
        'OpacityToolStripMenuItem1
        Me.OpacityToolStripMenuItem1.Name = "OpacityToolStripMenuItem1"
        Me.OpacityToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.OpacityToolStripMenuItem1.Text = "Opacity"
        'WardsToolStripMenuItem
        Me.WardsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ColorToolStripMenuItem2, Me.OpacityToolStripMenuItem2})
        Me.WardsToolStripMenuItem.Name = "WardsToolStripMenuItem"
        Me.WardsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.WardsToolStripMenuItem.Text = "    &Wards"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem1, Me.ColorToolStripMenuItem3})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(111, 22)
        Me.ToolStripMenuItem2.Text = "1994"
        'ShowToolStripMenuItem1
        Me.ShowToolStripMenuItem1.Checked = True
        Me.ShowToolStripMenuItem1.CheckOnClick = True
        Me.ShowToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem1.Name = "ShowToolStripMenuItem1"
        Me.ShowToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.ShowToolStripMenuItem1.Text = "Show"
        'ColorToolStripMenuItem3
        Me.ColorToolStripMenuItem3.Name = "ColorToolStripMenuItem3"
        Me.ColorToolStripMenuItem3.Size = New System.Drawing.Size(100, 22)
        Me.ColorToolStripMenuItem3.Text = "Color"
        'ColorToolStripMenuItem2
        Me.ColorToolStripMenuItem2.Name = "ColorToolStripMenuItem2"
        Me.ColorToolStripMenuItem2.Size = New System.Drawing.Size(111, 22)
        Me.ColorToolStripMenuItem2.Text = "Color"
        'OpacityToolStripMenuItem2
        Me.OpacityToolStripMenuItem2.Name = "OpacityToolStripMenuItem2"
        Me.OpacityToolStripMenuItem2.Size = New System.Drawing.Size(111, 22)
        Me.OpacityToolStripMenuItem2.Text = "Opacity"
        'CentralBusinessDistrictToolStripMenuItem
        Me.CentralBusinessDistrictToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem2, Me.ColorToolStripMenuItem4, Me.OpacityToolStripMenuItem3})
        Me.CentralBusinessDistrictToolStripMenuItem.Name = "CentralBusinessDistrictToolStripMenuItem"
        Me.CentralBusinessDistrictToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CentralBusinessDistrictToolStripMenuItem.Text = "    Central Business &District"
        'ShowToolStripMenuItem2
        Me.ShowToolStripMenuItem2.Checked = True
        Me.ShowToolStripMenuItem2.CheckOnClick = True
        Me.ShowToolStripMenuItem2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem2.Name = "ShowToolStripMenuItem2"
        Me.ShowToolStripMenuItem2.Size = New System.Drawing.Size(111, 22)
        Me.ShowToolStripMenuItem2.Text = "Show"
        'ColorToolStripMenuItem4
        Me.ColorToolStripMenuItem4.Name = "ColorToolStripMenuItem4"
        Me.ColorToolStripMenuItem4.Size = New System.Drawing.Size(111, 22)
        Me.ColorToolStripMenuItem4.Text = "Color"
        'OpacityToolStripMenuItem3
        Me.OpacityToolStripMenuItem3.Name = "OpacityToolStripMenuItem3"
        Me.OpacityToolStripMenuItem3.Size = New System.Drawing.Size(111, 22)
        Me.OpacityToolStripMenuItem3.Text = "Opacity"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(198, 6)
        'ToolStripMenuItem8
        Me.ToolStripMenuItem8.Checked = True
        Me.ToolStripMenuItem8.CheckOnClick = True
        Me.ToolStripMenuItem8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(201, 22)
        Me.ToolStripMenuItem8.Text = "Natural"
        'ParksToolStripMenuItem
        Me.ParksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem3, Me.ColorToolStripMenuItem5, Me.OpacityToolStripMenuItem4})
        Me.ParksToolStripMenuItem.Name = "ParksToolStripMenuItem"
        Me.ParksToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParksToolStripMenuItem.Text = "    &Parks"
        'ShowToolStripMenuItem3
        Me.ShowToolStripMenuItem3.Checked = True
        Me.ShowToolStripMenuItem3.CheckOnClick = True
        Me.ShowToolStripMenuItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem3.Name = "ShowToolStripMenuItem3"
        Me.ShowToolStripMenuItem3.Size = New System.Drawing.Size(111, 22)
        Me.ShowToolStripMenuItem3.Text = "Show"
        'ColorToolStripMenuItem5
        Me.ColorToolStripMenuItem5.Name = "ColorToolStripMenuItem5"
        Me.ColorToolStripMenuItem5.Size = New System.Drawing.Size(111, 22)
        Me.ColorToolStripMenuItem5.Text = "Color"
        'OpacityToolStripMenuItem4
        Me.OpacityToolStripMenuItem4.Name = "OpacityToolStripMenuItem4"
        Me.OpacityToolStripMenuItem4.Size = New System.Drawing.Size(111, 22)
        Me.OpacityToolStripMenuItem4.Text = "Opacity"
        'ForestsToolStripMenuItem
        Me.ForestsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem4, Me.ColorToolStripMenuItem7, Me.TransparencyToolStripMenuItem3})
        Me.ForestsToolStripMenuItem.Name = "ForestsToolStripMenuItem"
        Me.ForestsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ForestsToolStripMenuItem.Text = "    &Forests"
        'ShowToolStripMenuItem4
        Me.ShowToolStripMenuItem4.Checked = True
        Me.ShowToolStripMenuItem4.CheckOnClick = True
        Me.ShowToolStripMenuItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NameToolStripMenuItem})
        Me.ShowToolStripMenuItem4.Name = "ShowToolStripMenuItem4"
        Me.ShowToolStripMenuItem4.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem4.Text = "Show"
        'NameToolStripMenuItem
        Me.NameToolStripMenuItem.CheckOnClick = True
        Me.NameToolStripMenuItem.Name = "NameToolStripMenuItem"
        Me.NameToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.NameToolStripMenuItem.Text = "Name"
        'ColorToolStripMenuItem7
        Me.ColorToolStripMenuItem7.Name = "ColorToolStripMenuItem7"
        Me.ColorToolStripMenuItem7.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem7.Text = "Color"
        'TransparencyToolStripMenuItem3
        Me.TransparencyToolStripMenuItem3.Name = "TransparencyToolStripMenuItem3"
        Me.TransparencyToolStripMenuItem3.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem3.Text = "Transparency"
        'WaterToolStripMenuItem
        Me.WaterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem5, Me.ColorToolStripMenuItem6, Me.TransparencyToolStripMenuItem4})
        Me.WaterToolStripMenuItem.Name = "WaterToolStripMenuItem"
        Me.WaterToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.WaterToolStripMenuItem.Text = "    &Water"
        'ShowToolStripMenuItem5
        Me.ShowToolStripMenuItem5.Checked = True
        Me.ShowToolStripMenuItem5.CheckOnClick = True
        Me.ShowToolStripMenuItem5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem5.Name = "ShowToolStripMenuItem5"
        Me.ShowToolStripMenuItem5.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem5.Text = "Show"
        'ColorToolStripMenuItem6
        Me.ColorToolStripMenuItem6.Name = "ColorToolStripMenuItem6"
        Me.ColorToolStripMenuItem6.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem6.Text = "Color"
        'TransparencyToolStripMenuItem4
        Me.TransparencyToolStripMenuItem4.Name = "TransparencyToolStripMenuItem4"
        Me.TransparencyToolStripMenuItem4.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem4.Text = "Transparency"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(198, 6)
        'LibrariesToolStripMenuItem
        Me.LibrariesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem6, Me.ColorToolStripMenuItem8, Me.TransparencyToolStripMenuItem5})
        Me.LibrariesToolStripMenuItem.Name = "LibrariesToolStripMenuItem"
        Me.LibrariesToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.LibrariesToolStripMenuItem.Text = "&Libraries"
        'ShowToolStripMenuItem6
        Me.ShowToolStripMenuItem6.Checked = True
        Me.ShowToolStripMenuItem6.CheckOnClick = True
        Me.ShowToolStripMenuItem6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem6.Name = "ShowToolStripMenuItem6"
        Me.ShowToolStripMenuItem6.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem6.Text = "Show"
        'ColorToolStripMenuItem8
        Me.ColorToolStripMenuItem8.Name = "ColorToolStripMenuItem8"
        Me.ColorToolStripMenuItem8.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem8.Text = "Color"
        'TransparencyToolStripMenuItem5
        Me.TransparencyToolStripMenuItem5.Name = "TransparencyToolStripMenuItem5"
        Me.TransparencyToolStripMenuItem5.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem5.Text = "Transparency"
        'SchoolDistrictsToolStripMenuItem
        Me.SchoolDistrictsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem7, Me.ColorToolStripMenuItem9, Me.TransparencyToolStripMenuItem6})
        Me.SchoolDistrictsToolStripMenuItem.Name = "SchoolDistrictsToolStripMenuItem"
        Me.SchoolDistrictsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SchoolDistrictsToolStripMenuItem.Text = "&School Districts"
        'ShowToolStripMenuItem7
        Me.ShowToolStripMenuItem7.Checked = True
        Me.ShowToolStripMenuItem7.CheckOnClick = True
        Me.ShowToolStripMenuItem7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem7.Name = "ShowToolStripMenuItem7"
        Me.ShowToolStripMenuItem7.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem7.Text = "Show"
        'ColorToolStripMenuItem9
        Me.ColorToolStripMenuItem9.Name = "ColorToolStripMenuItem9"
        Me.ColorToolStripMenuItem9.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem9.Text = "Color"
        'TransparencyToolStripMenuItem6
        Me.TransparencyToolStripMenuItem6.Name = "TransparencyToolStripMenuItem6"
        Me.TransparencyToolStripMenuItem6.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem6.Text = "Transparency"
        'CTAStationsToolStripMenuItem
        Me.CTAStationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CTALinesToolStripMenuItem, Me.CTAStationsToolStripMenuItem1})
        Me.CTAStationsToolStripMenuItem.Name = "CTAStationsToolStripMenuItem"
        Me.CTAStationsToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.CTAStationsToolStripMenuItem.Text = "Transportaton"
        'CTALinesToolStripMenuItem
        Me.CTALinesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem8, Me.ColorToolStripMenuItem10, Me.ShowCTAColorsToolStripMenuItem})
        Me.CTALinesToolStripMenuItem.Name = "CTALinesToolStripMenuItem"
        Me.CTALinesToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.CTALinesToolStripMenuItem.Text = "CTA Lines"
        'ShowToolStripMenuItem8
        Me.ShowToolStripMenuItem8.Checked = True
        Me.ShowToolStripMenuItem8.CheckOnClick = True
        Me.ShowToolStripMenuItem8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowToolStripMenuItem8.Name = "ShowToolStripMenuItem8"
        Me.ShowToolStripMenuItem8.Size = New System.Drawing.Size(156, 22)
        Me.ShowToolStripMenuItem8.Text = "Show"
        'ColorToolStripMenuItem10
        Me.ColorToolStripMenuItem10.Name = "ColorToolStripMenuItem10"
        Me.ColorToolStripMenuItem10.Size = New System.Drawing.Size(156, 22)
        Me.ColorToolStripMenuItem10.Text = "Color"
        'ShowCTAColorsToolStripMenuItem
        Me.ShowCTAColorsToolStripMenuItem.Name = "ShowCTAColorsToolStripMenuItem"
        Me.ShowCTAColorsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ShowCTAColorsToolStripMenuItem.Text = "Show CTA Colors"
        'CTAStationsToolStripMenuItem1
        Me.CTAStationsToolStripMenuItem1.CheckOnClick = True
        Me.CTAStationsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem9, Me.ColorToolStripMenuItem11, Me.TransparencyToolStripMenuItem7})
        Me.CTAStationsToolStripMenuItem1.Name = "CTAStationsToolStripMenuItem1"
        Me.CTAStationsToolStripMenuItem1.Size = New System.Drawing.Size(136, 22)
        Me.CTAStationsToolStripMenuItem1.Text = "CTA Stations"
        'ShowToolStripMenuItem9
        Me.ShowToolStripMenuItem9.CheckOnClick = True
        Me.ShowToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NamesToolStripMenuItem2})
        Me.ShowToolStripMenuItem9.Name = "ShowToolStripMenuItem9"
        Me.ShowToolStripMenuItem9.Size = New System.Drawing.Size(140, 22)
        Me.ShowToolStripMenuItem9.Text = "Show"
        'NamesToolStripMenuItem2
        Me.NamesToolStripMenuItem2.CheckOnClick = True
        Me.NamesToolStripMenuItem2.Name = "NamesToolStripMenuItem2"
        Me.NamesToolStripMenuItem2.Size = New System.Drawing.Size(106, 22)
        Me.NamesToolStripMenuItem2.Text = "Names"
        'ColorToolStripMenuItem11
        Me.ColorToolStripMenuItem11.Name = "ColorToolStripMenuItem11"
        Me.ColorToolStripMenuItem11.Size = New System.Drawing.Size(140, 22)
        Me.ColorToolStripMenuItem11.Text = "Color"
        'TransparencyToolStripMenuItem7
        Me.TransparencyToolStripMenuItem7.Name = "TransparencyToolStripMenuItem7"
        Me.TransparencyToolStripMenuItem7.Size = New System.Drawing.Size(140, 22)
        Me.TransparencyToolStripMenuItem7.Text = "Transparency"
        'LandmarksToolStripMenuItem
        Me.LandmarksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowToolStripMenuItem14})
        Me.LandmarksToolStripMenuItem.Name = "LandmarksToolStripMenuItem"
        Me.LandmarksToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.LandmarksToolStripMenuItem.Text = "Landmarks"
        Me.LandmarksToolStripMenuItem.Visible = False
        'ShowToolStripMenuItem14
        Me.ShowToolStripMenuItem14.CheckOnClick = True
        Me.ShowToolStripMenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NamesToolStripMenuItem1})
        Me.ShowToolStripMenuItem14.Name = "ShowToolStripMenuItem14"
        Me.ShowToolStripMenuItem14.Size = New System.Drawing.Size(100, 22)
        Me.ShowToolStripMenuItem14.Text = "Show"
        'NamesToolStripMenuItem1
        Me.NamesToolStripMenuItem1.CheckOnClick = True
        Me.NamesToolStripMenuItem1.Name = "NamesToolStripMenuItem1"
        Me.NamesToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.NamesToolStripMenuItem1.Text = "Names"
        'ListVisibleToolStripMenuItem
        Me.ListVisibleToolStripMenuItem.Name = "ListVisibleToolStripMenuItem"
        Me.ListVisibleToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ListVisibleToolStripMenuItem.Text = "List Visible Layers"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(154, 6)
        'SequenceToolStripMenuItem
        Me.SequenceToolStripMenuItem.Image = CType(ResourceManager.GetObject("SequenceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SequenceToolStripMenuItem.Name = "SequenceToolStripMenuItem"
        Me.SequenceToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SequenceToolStripMenuItem.Text = "Sequence . . . "
        'ShowLegendToolStripMenuItem
        Me.ShowLegendToolStripMenuItem.CheckOnClick = True
        Me.ShowLegendToolStripMenuItem.Name = "ShowLegendToolStripMenuItem"
        Me.ShowLegendToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ShowLegendToolStripMenuItem.Text = "Show Legend"
        'LimitByLocationToolStripMenuItem
        Me.LimitByLocationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LocationCoordinateMenuItem, Me.HoodDropDown})
        Me.LimitByLocationToolStripMenuItem.Name = "LimitByLocationToolStripMenuItem"
        Me.LimitByLocationToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.LimitByLocationToolStripMenuItem.Text = "Limit by Location"
        'LocationCoordinateMenuItem
        Me.LocationCoordinateMenuItem.Name = "LocationCoordinateMenuItem"
        Me.LocationCoordinateMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.LocationCoordinateMenuItem.Text = "Location Coordinates"
        'HoodDropDown
        Me.HoodDropDown.CheckOnClick = True
        Me.HoodDropDown.Name = "HoodDropDown"
        Me.HoodDropDown.Size = New System.Drawing.Size(175, 22)
        Me.HoodDropDown.Text = "Neighborhood"
        'VisualizationsToolStripMenuItem
        Me.VisualizationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnimationToolStripMenuItem, Me.ToolStripSeparator10, Me.SaveSequenceToolStripMenuItem})
        Me.VisualizationsToolStripMenuItem.Name = "VisualizationsToolStripMenuItem"
        Me.VisualizationsToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.VisualizationsToolStripMenuItem.Text = "Visualizations"
        'AnimationToolStripMenuItem
        Me.AnimationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClusterByToolStripMenuItem})
        Me.AnimationToolStripMenuItem.Name = "AnimationToolStripMenuItem"
        Me.AnimationToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.AnimationToolStripMenuItem.Text = "Animation"
        'ClusterByToolStripMenuItem
        Me.ClusterByToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DayToolStripMenuItem, Me.MonthToolStripMenuItem1, Me.MonthToolStripMenuItem2, Me.YearToolStripMenuItem1})
        Me.ClusterByToolStripMenuItem.Name = "ClusterByToolStripMenuItem"
        Me.ClusterByToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ClusterByToolStripMenuItem.Text = "Cluster by . . ."
        'DayToolStripMenuItem
        Me.DayToolStripMenuItem.Enabled = False
        Me.DayToolStripMenuItem.Name = "DayToolStripMenuItem"
        Me.DayToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DayToolStripMenuItem.Text = "Day"
        'MonthToolStripMenuItem1
        Me.MonthToolStripMenuItem1.Enabled = False
        Me.MonthToolStripMenuItem1.Name = "MonthToolStripMenuItem1"
        Me.MonthToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.MonthToolStripMenuItem1.Text = "Day of week"
        'MonthToolStripMenuItem2
        Me.MonthToolStripMenuItem2.CheckOnClick = True
        Me.MonthToolStripMenuItem2.Name = "MonthToolStripMenuItem2"
        Me.MonthToolStripMenuItem2.Size = New System.Drawing.Size(134, 22)
        Me.MonthToolStripMenuItem2.Text = "Month"
        'YearToolStripMenuItem1
        Me.YearToolStripMenuItem1.CheckOnClick = True
        Me.YearToolStripMenuItem1.Name = "YearToolStripMenuItem1"
        Me.YearToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.YearToolStripMenuItem1.Text = "Year"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(224, 6)
        'SaveSequenceToolStripMenuItem
        Me.SaveSequenceToolStripMenuItem.CheckOnClick = True
        Me.SaveSequenceToolStripMenuItem.Image = CType(ResourceManager.GetObject("SaveSequenceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveSequenceToolStripMenuItem.Name = "SaveSequenceToolStripMenuItem"
        Me.SaveSequenceToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.SaveSequenceToolStripMenuItem.Text = "Save Sequence While Animating"
        'SHelpToolStripMenuItem
        Me.SHelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1, Me.ReferencesToolStripMenuItem, Me.SeeLastSelectionCodesToolStripMenuItem})
        Me.SHelpToolStripMenuItem.Name = "SHelpToolStripMenuItem"
        Me.SHelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.SHelpToolStripMenuItem.Text = "Help"
        'AboutToolStripMenuItem1
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(209, 22)
        Me.AboutToolStripMenuItem1.Text = "About . . ."
        'ReferencesToolStripMenuItem
        Me.ReferencesToolStripMenuItem.Name = "ReferencesToolStripMenuItem"
        Me.ReferencesToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ReferencesToolStripMenuItem.Text = "References . . ."
        'SeeLastSelectionCodesToolStripMenuItem
        Me.SeeLastSelectionCodesToolStripMenuItem.Name = "SeeLastSelectionCodesToolStripMenuItem"
        Me.SeeLastSelectionCodesToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SeeLastSelectionCodesToolStripMenuItem.Text = "See last selection codes . . ."
        'MainToolStrip
        Me.MainToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnGetData, Me.ToolStripSeparator7, Me.btnZoomIn, Me.btnZoomOut, Me.btnPan, Me.btnFullExtents, Me.ToolStripSeparator8, Me.ToolStripButton1, Me.btnSavePicture, Me.ToolStripDropDownButton1, Me.ToolStripSeparator1, Me.ToolStripDropDownButton2})
        Me.MainToolStrip.Location = New System.Drawing.Point(320, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(208, 25)
        Me.MainToolStrip.TabIndex = 4
        Me.MainToolStrip.Text = "Nav"
        'btnGetData
        Me.btnGetData.Image = CType(ResourceManager.GetObject("btnGetData.Image"), System.Drawing.Image)
        Me.btnGetData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(40, 22)
        Me.btnGetData.Text = "Go"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        'btnZoomIn
        Me.btnZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnZoomIn.Image = CType(ResourceManager.GetObject("btnZoomIn.Image"), System.Drawing.Image)
        Me.btnZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.btnZoomIn.Text = "ZoomIn"
        'btnZoomOut
        Me.btnZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnZoomOut.Image = CType(ResourceManager.GetObject("btnZoomOut.Image"), System.Drawing.Image)
        Me.btnZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.btnZoomOut.Text = "ToolStripButton2"
        'btnPan
        Me.btnPan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPan.Image = CType(ResourceManager.GetObject("btnPan.Image"), System.Drawing.Image)
        Me.btnPan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPan.Name = "btnPan"
        Me.btnPan.Size = New System.Drawing.Size(23, 22)
        Me.btnPan.Text = "ToolStripButton3"
        Me.btnPan.ToolTipText = "Pan"
        'btnFullExtents
        Me.btnFullExtents.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFullExtents.Image = CType(ResourceManager.GetObject("btnFullExtents.Image"), System.Drawing.Image)
        Me.btnFullExtents.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFullExtents.Name = "btnFullExtents"
        Me.btnFullExtents.Size = New System.Drawing.Size(23, 22)
        Me.btnFullExtents.Text = "ToolStripButton4"
        Me.btnFullExtents.ToolTipText = "Show Full Extents"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton1
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(ResourceManager.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Select"
        Me.ToolStripButton1.ToolTipText = "Select Area"
        'btnSavePicture
        Me.btnSavePicture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSavePicture.Image = CType(ResourceManager.GetObject("btnSavePicture.Image"), System.Drawing.Image)
        Me.btnSavePicture.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSavePicture.Name = "btnSavePicture"
        Me.btnSavePicture.Size = New System.Drawing.Size(23, 22)
        Me.btnSavePicture.Text = "Take Picture"
        Me.btnSavePicture.ToolTipText = "Take Picture of Map"
        'ToolStripDropDownButton1
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewTop10ToolStripMenuItem, Me.QueryToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(ResourceManager.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ToolTipText = "Run statis queries"
        Me.ToolStripDropDownButton1.Visible = False
        'ViewTop10ToolStripMenuItem
        Me.ViewTop10ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FatalatiesToolStripMenuItem, Me.InjuriesToolStripMenuItem, Me.DamageToolStripMenuItem, Me.LengthOfPathToolStripMenuItem, Me.LongestToolStripMenuItem, Me.WidestToolStripMenuItem})
        Me.ViewTop10ToolStripMenuItem.Name = "ViewTop10ToolStripMenuItem"
        Me.ViewTop10ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ViewTop10ToolStripMenuItem.Text = "View Top 50"
        'FatalatiesToolStripMenuItem
        Me.FatalatiesToolStripMenuItem.Name = "FatalatiesToolStripMenuItem"
        Me.FatalatiesToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.FatalatiesToolStripMenuItem.Text = "Fatalities"
        'InjuriesToolStripMenuItem
        Me.InjuriesToolStripMenuItem.Name = "InjuriesToolStripMenuItem"
        Me.InjuriesToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.InjuriesToolStripMenuItem.Text = "Injuries"
        'DamageToolStripMenuItem
        Me.DamageToolStripMenuItem.Name = "DamageToolStripMenuItem"
        Me.DamageToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DamageToolStripMenuItem.Text = "Damage"
        'LengthOfPathToolStripMenuItem
        Me.LengthOfPathToolStripMenuItem.Name = "LengthOfPathToolStripMenuItem"
        Me.LengthOfPathToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LengthOfPathToolStripMenuItem.Text = "Length of Path"
        'LongestToolStripMenuItem
        Me.LongestToolStripMenuItem.Name = "LongestToolStripMenuItem"
        Me.LongestToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LongestToolStripMenuItem.Text = "Longest"
        'WidestToolStripMenuItem
        Me.WidestToolStripMenuItem.Name = "WidestToolStripMenuItem"
        Me.WidestToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.WidestToolStripMenuItem.Text = "Widest"
        'QueryToolStripMenuItem
        Me.QueryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderByDateToolStripMenuItem, Me.OrderByForceToolStripMenuItem, Me.OrderByInjuriesToolStripMenuItem, Me.OrderByDeathToolStripMenuItem, Me.OrderByMonthToolStripMenuItem, Me.LocationToolStripMenuItem, Me.CustomToolStripMenuItem})
        Me.QueryToolStripMenuItem.Name = "QueryToolStripMenuItem"
        Me.QueryToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.QueryToolStripMenuItem.Text = "Query"
        'OrderByDateToolStripMenuItem
        Me.OrderByDateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateToolStripMenuItem, Me.MonthToolStripMenuItem, Me.YearToolStripMenuItem, Me.CompleteDateToolStripMenuItem})
        Me.OrderByDateToolStripMenuItem.Name = "OrderByDateToolStripMenuItem"
        Me.OrderByDateToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OrderByDateToolStripMenuItem.Text = "Order By Date"
        'DateToolStripMenuItem
        Me.DateToolStripMenuItem.Name = "DateToolStripMenuItem"
        Me.DateToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.DateToolStripMenuItem.Text = "Day"
        'MonthToolStripMenuItem
        Me.MonthToolStripMenuItem.Name = "MonthToolStripMenuItem"
        Me.MonthToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MonthToolStripMenuItem.Text = "Month"
        'YearToolStripMenuItem
        Me.YearToolStripMenuItem.Name = "YearToolStripMenuItem"
        Me.YearToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.YearToolStripMenuItem.Text = "Year"
        'CompleteDateToolStripMenuItem
        Me.CompleteDateToolStripMenuItem.CheckOnClick = True
        Me.CompleteDateToolStripMenuItem.Name = "CompleteDateToolStripMenuItem"
        Me.CompleteDateToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.CompleteDateToolStripMenuItem.Text = "Complete Date"
        'OrderByForceToolStripMenuItem
        Me.OrderByForceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescendingToolStripMenuItem, Me.AscendingToolStripMenuItem})
        Me.OrderByForceToolStripMenuItem.Name = "OrderByForceToolStripMenuItem"
        Me.OrderByForceToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OrderByForceToolStripMenuItem.Text = "Order By Force"
        'DescendingToolStripMenuItem
        Me.DescendingToolStripMenuItem.Name = "DescendingToolStripMenuItem"
        Me.DescendingToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.DescendingToolStripMenuItem.Text = "Descending"
        'AscendingToolStripMenuItem
        Me.AscendingToolStripMenuItem.Name = "AscendingToolStripMenuItem"
        Me.AscendingToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.AscendingToolStripMenuItem.Text = "Ascending"
        'OrderByInjuriesToolStripMenuItem
        Me.OrderByInjuriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescendingToolStripMenuItem1, Me.AscendingToolStripMenuItem1})
        Me.OrderByInjuriesToolStripMenuItem.Name = "OrderByInjuriesToolStripMenuItem"
        Me.OrderByInjuriesToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OrderByInjuriesToolStripMenuItem.Text = "Order By Injuries"
        'DescendingToolStripMenuItem1
        Me.DescendingToolStripMenuItem1.Name = "DescendingToolStripMenuItem1"
        Me.DescendingToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.DescendingToolStripMenuItem1.Text = "Descending"
        'AscendingToolStripMenuItem1
        Me.AscendingToolStripMenuItem1.Name = "AscendingToolStripMenuItem1"
        Me.AscendingToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.AscendingToolStripMenuItem1.Text = "Ascending"
        'OrderByDeathToolStripMenuItem
        Me.OrderByDeathToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescendingToolStripMenuItem2, Me.AscendingToolStripMenuItem2})
        Me.OrderByDeathToolStripMenuItem.Name = "OrderByDeathToolStripMenuItem"
        Me.OrderByDeathToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OrderByDeathToolStripMenuItem.Text = "Order By Death"
        'DescendingToolStripMenuItem2
        Me.DescendingToolStripMenuItem2.Name = "DescendingToolStripMenuItem2"
        Me.DescendingToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.DescendingToolStripMenuItem2.Text = "Descending"
        'AscendingToolStripMenuItem2
        Me.AscendingToolStripMenuItem2.Name = "AscendingToolStripMenuItem2"
        Me.AscendingToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.AscendingToolStripMenuItem2.Text = "Ascending"
        'OrderByMonthToolStripMenuItem
        Me.OrderByMonthToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WidthDescendingToolStripMenuItem, Me.LengthDescendingToolStripMenuItem})
        Me.OrderByMonthToolStripMenuItem.Name = "OrderByMonthToolStripMenuItem"
        Me.OrderByMonthToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OrderByMonthToolStripMenuItem.Text = "Dimensions"
        'WidthDescendingToolStripMenuItem
        Me.WidthDescendingToolStripMenuItem.Name = "WidthDescendingToolStripMenuItem"
        Me.WidthDescendingToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.WidthDescendingToolStripMenuItem.Text = "Width Descending"
        'LengthDescendingToolStripMenuItem
        Me.LengthDescendingToolStripMenuItem.Name = "LengthDescendingToolStripMenuItem"
        Me.LengthDescendingToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.LengthDescendingToolStripMenuItem.Text = "Length Descending"
        'LocationToolStripMenuItem
        Me.LocationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StateToolStripMenuItem, Me.LatitudeToolStripMenuItem, Me.LongitudeToolStripMenuItem})
        Me.LocationToolStripMenuItem.Name = "LocationToolStripMenuItem"
        Me.LocationToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.LocationToolStripMenuItem.Text = "Location"
        'StateToolStripMenuItem
        Me.StateToolStripMenuItem.Name = "StateToolStripMenuItem"
        Me.StateToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StateToolStripMenuItem.Text = "State"
        'LatitudeToolStripMenuItem
        Me.LatitudeToolStripMenuItem.Name = "LatitudeToolStripMenuItem"
        Me.LatitudeToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.LatitudeToolStripMenuItem.Text = "Latitude"
        'LongitudeToolStripMenuItem
        Me.LongitudeToolStripMenuItem.Name = "LongitudeToolStripMenuItem"
        Me.LongitudeToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.LongitudeToolStripMenuItem.Text = "Longitude"
        'CustomToolStripMenuItem
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.CustomToolStripMenuItem.Text = "Custom . . ."
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        'ToolStripDropDownButton2
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportDataToolStripMenuItem, Me.ExportShapeFileToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(ResourceManager.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton2.Text = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Visible = False
        'ImportDataToolStripMenuItem
        Me.ImportDataToolStripMenuItem.Name = "ImportDataToolStripMenuItem"
        Me.ImportDataToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ImportDataToolStripMenuItem.Text = "Import data ..."
        'ExportShapeFileToolStripMenuItem
        Me.ExportShapeFileToolStripMenuItem.Name = "ExportShapeFileToolStripMenuItem"
        Me.ExportShapeFileToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ExportShapeFileToolStripMenuItem.Text = "Export shape file..."
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataToolStripMenuItem, Me.ProjectToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        'DataToolStripMenuItem
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.DataToolStripMenuItem.Text = "Data"
        'ProjectToolStripMenuItem
        Me.ProjectToolStripMenuItem.Name = "ProjectToolStripMenuItem"
        Me.ProjectToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ProjectToolStripMenuItem.Text = "Project"
        'ToolStrip1
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtAnimRate, Me.ToolStripButton2, Me.ToolStripSeparator6, Me.ToolStripDropDownButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(540, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(226, 25)
        Me.ToolStrip1.TabIndex = 6
        'ToolStripLabel1
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(30, 22)
        Me.ToolStripLabel1.Text = "Rate"
        'txtAnimRate
        Me.txtAnimRate.Name = "txtAnimRate"
        Me.txtAnimRate.Size = New System.Drawing.Size(40, 25)
        Me.txtAnimRate.Text = "1000"
        'ToolStripButton2
        Me.ToolStripButton2.Image = CType(ResourceManager.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButton2.Text = "Animate"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        'ToolStripDropDownButton3
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClusterByMonthToolStripMenuItem, Me.ClusterByYearToolStripMenuItem, Me.NoClusterToolStripMenuItem})
        Me.ToolStripDropDownButton3.Image = CType(ResourceManager.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripDropDownButton3.Text = "Cluster"
        Me.ToolStripDropDownButton3.ToolTipText = "Set Cluster"
        'ClusterByMonthToolStripMenuItem
        Me.ClusterByMonthToolStripMenuItem.Name = "ClusterByMonthToolStripMenuItem"
        Me.ClusterByMonthToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ClusterByMonthToolStripMenuItem.Text = "Cluster By Month"
        'ClusterByYearToolStripMenuItem
        Me.ClusterByYearToolStripMenuItem.Name = "ClusterByYearToolStripMenuItem"
        Me.ClusterByYearToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ClusterByYearToolStripMenuItem.Text = "Cluster by Year"
        'NoClusterToolStripMenuItem
        Me.NoClusterToolStripMenuItem.Name = "NoClusterToolStripMenuItem"
        Me.NoClusterToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.NoClusterToolStripMenuItem.Text = "No Cluster"
        'animTimer
        Me.animTimer.Interval = 1000
        'chkGIF
        Me.chkGIF.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkGIF.AutoSize = True
        Me.chkGIF.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkGIF.Location = New System.Drawing.Point(246, 100)
        Me.chkGIF.Name = "chkGIF"
        Me.chkGIF.Size = New System.Drawing.Size(34, 23)
        Me.chkGIF.TabIndex = 14
        Me.chkGIF.Text = "GIF"
        Me.chkGIF.UseVisualStyleBackColor = True
        'chkJPG
        Me.chkJPG.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkJPG.AutoSize = True
        Me.chkJPG.Checked = True
        Me.chkJPG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJPG.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkJPG.Location = New System.Drawing.Point(163, 100)
        Me.chkJPG.Name = "chkJPG"
        Me.chkJPG.Size = New System.Drawing.Size(37, 23)
        Me.chkJPG.TabIndex = 13
        Me.chkJPG.Text = "JPG"
        Me.chkJPG.UseVisualStyleBackColor = True
        'chkBMP
        Me.chkBMP.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkBMP.AutoSize = True
        Me.chkBMP.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkBMP.Location = New System.Drawing.Point(202, 100)
        Me.chkBMP.Name = "chkBMP"
        Me.chkBMP.Size = New System.Drawing.Size(40, 23)
        Me.chkBMP.TabIndex = 12
        Me.chkBMP.Text = "BMP"
        Me.chkBMP.UseVisualStyleBackColor = True
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(124, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "pixels"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(124, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "pixels"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Width"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Heigth"
        'chkUseScreenDims
        Me.chkUseScreenDims.AutoSize = True
        Me.chkUseScreenDims.Checked = True
        Me.chkUseScreenDims.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseScreenDims.Location = New System.Drawing.Point(24, 67)
        Me.chkUseScreenDims.Name = "chkUseScreenDims"
        Me.chkUseScreenDims.Size = New System.Drawing.Size(135, 17)
        Me.chkUseScreenDims.TabIndex = 7
        Me.chkUseScreenDims.Text = "Use screen dimensions"
        Me.chkUseScreenDims.UseVisualStyleBackColor = True
        'txtSeqHeight
        Me.txtSeqHeight.Location = New System.Drawing.Point(66, 115)
        Me.txtSeqHeight.Name = "txtSeqHeight"
        Me.txtSeqHeight.Size = New System.Drawing.Size(52, 20)
        Me.txtSeqHeight.TabIndex = 6
        Me.txtSeqHeight.Text = "600"
        'txtSeqWidth
        Me.txtSeqWidth.Location = New System.Drawing.Point(66, 89)
        Me.txtSeqWidth.Name = "txtSeqWidth"
        Me.txtSeqWidth.Size = New System.Drawing.Size(52, 20)
        Me.txtSeqWidth.TabIndex = 5
        Me.txtSeqWidth.Text = "800"
        'Button3
        Me.Button3.Location = New System.Drawing.Point(133, 158)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(68, 24)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.Location = New System.Drawing.Point(59, 158)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 24)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Accept"
        Me.Button2.UseVisualStyleBackColor = True
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(99, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Save Sequence"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "File path:"
        'txtSequencePath
        Me.txtSequencePath.Location = New System.Drawing.Point(21, 44)
        Me.txtSequencePath.Name = "txtSequencePath"
        Me.txtSequencePath.Size = New System.Drawing.Size(213, 20)
        Me.txtSequencePath.TabIndex = 0
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(199, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Visible"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Invisible"
        'btnCancelTransparency
        Me.btnCancelTransparency.Location = New System.Drawing.Point(139, 65)
        Me.btnCancelTransparency.Name = "btnCancelTransparency"
        Me.btnCancelTransparency.Size = New System.Drawing.Size(68, 24)
        Me.btnCancelTransparency.TabIndex = 3
        Me.btnCancelTransparency.Text = "Cancel"
        Me.btnCancelTransparency.UseVisualStyleBackColor = True
        'btnSetTransparency
        Me.btnSetTransparency.Location = New System.Drawing.Point(50, 65)
        Me.btnSetTransparency.Name = "btnSetTransparency"
        Me.btnSetTransparency.Size = New System.Drawing.Size(68, 24)
        Me.btnSetTransparency.TabIndex = 2
        Me.btnSetTransparency.Text = "Accept"
        Me.btnSetTransparency.UseVisualStyleBackColor = True
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(90, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Transparency"
        'trkopacity
        Me.trkopacity.Location = New System.Drawing.Point(42, 25)
        Me.trkopacity.Maximum = 100
        Me.trkopacity.Minimum = 1
        Me.trkopacity.Name = "trkopacity"
        Me.trkopacity.Size = New System.Drawing.Size(165, 45)
        Me.trkopacity.TabIndex = 0
        Me.trkopacity.TickFrequency = 5
        Me.trkopacity.Value = 50
        'frmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 616)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(ResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "Chicago HSI"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.pnlSaveSequenceDia.ResumeLayout(False)
        Me.pnlSaveSequenceDia.PerformLayout()
        Me.Panel_Opacity.ResumeLayout(False)
        Me.Panel_Opacity.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.trkCensusFactors2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkEventBaseColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlLegend.ResumeLayout(False)
        Me.pnlLegend.PerformLayout()
        CType(Me.AxMap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tckCensusFact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.trkopacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
