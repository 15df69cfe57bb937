Option Strict Off
Option Explicit On

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Private Sub InitializeComponent()
		Me.a0094 = New System.Windows.Forms.MenuItem()
		Me.a0095 = New System.Windows.Forms.MenuItem()
		Me.a0096 = New System.Windows.Forms.MenuItem()
		Me.a0097 = New System.Windows.Forms.MenuItem()
		Me.a0000 = New System.Windows.Forms.MenuItem()
		Me.a0098 = New System.Windows.Forms.MenuItem()
		Me.a0099 = New System.Windows.Forms.MenuItem()
		Me.a0100 = New System.Windows.Forms.MenuItem()
		Me.a0101 = New System.Windows.Forms.MenuItem()
		Me.a0056 = New System.Windows.Forms.MenuItem()
		Me.a0057 = New System.Windows.Forms.MenuItem()
		Me.a0058 = New System.Windows.Forms.MenuItem()
		Me.a0059 = New System.Windows.Forms.MenuItem()
		Me.a0001 = New System.Windows.Forms.MenuItem()
		Me.a0060 = New System.Windows.Forms.MenuItem()
		Me.a0061 = New System.Windows.Forms.MenuItem()
		Me.a0002 = New System.Windows.Forms.MenuItem()
		Me.a0062 = New System.Windows.Forms.MenuItem()
		Me.a0063 = New System.Windows.Forms.MenuItem()
		Me.a0064 = New System.Windows.Forms.MenuItem()
		Me.a0065 = New System.Windows.Forms.MenuItem()
		Me.a0003 = New System.Windows.Forms.MenuItem()
		Me.a0109 = New System.Windows.Forms.MenuItem()
		Me.a0004 = New System.Windows.Forms.MenuItem()
		Me.a0110 = New System.Windows.Forms.MenuItem()
		Me.a0111 = New System.Windows.Forms.MenuItem()
		Me.a0112 = New System.Windows.Forms.MenuItem()
		Me.a0113 = New System.Windows.Forms.MenuItem()
		Me.a0114 = New System.Windows.Forms.MenuItem()
		Me.a0115 = New System.Windows.Forms.MenuItem()
		Me.a0116 = New System.Windows.Forms.MenuItem()
		Me.a0117 = New System.Windows.Forms.MenuItem()
		Me.a0005 = New System.Windows.Forms.MenuItem()
		Me.a0118 = New System.Windows.Forms.MenuItem()
		Me.a0119 = New System.Windows.Forms.MenuItem()
		Me.a0120 = New System.Windows.Forms.MenuItem()
		Me.a0121 = New System.Windows.Forms.MenuItem()
		Me.a0122 = New System.Windows.Forms.MenuItem()
		Me.a0123 = New System.Windows.Forms.MenuItem()
		Me.a0006 = New System.Windows.Forms.MenuItem()
		Me.a0124 = New System.Windows.Forms.MenuItem()
		Me.a0125 = New System.Windows.Forms.MenuItem()
		Me.a0126 = New System.Windows.Forms.MenuItem()
		Me.a0127 = New System.Windows.Forms.MenuItem()
		Me.a0128 = New System.Windows.Forms.MenuItem()
		Me.a0129 = New System.Windows.Forms.MenuItem()
		Me.a0007 = New System.Windows.Forms.MenuItem()
		Me.a0130 = New System.Windows.Forms.MenuItem()
		Me.a0131 = New System.Windows.Forms.MenuItem()
		Me.a0132 = New System.Windows.Forms.MenuItem()
		Me.a0133 = New System.Windows.Forms.MenuItem()
		Me.a0008 = New System.Windows.Forms.MenuItem()
		Me.a0009 = New System.Windows.Forms.MenuItem()
		Me.a0010 = New System.Windows.Forms.MenuItem()
		Me.a0011 = New System.Windows.Forms.MenuItem()
		Me.a0012 = New System.Windows.Forms.MenuItem()
		Me.a0010Main = New System.Windows.Forms.MenuItem()
		Me.a0015 = New System.Windows.Forms.MenuItem()
		Me.a0016 = New System.Windows.Forms.MenuItem()
		Me.tmrHintPlayback = New System.Windows.Forms.Timer()
		Me.tmrClock = New System.Windows.Forms.Timer()
		Me.tmrCursorBlink = New System.Windows.Forms.Timer()
		Me.tmrSolved = New System.Windows.Forms.Timer()
		Me.tmrCellBlink = New System.Windows.Forms.Timer()
		Me.a0022 = New System.Windows.Forms.MenuItem()
		Me.a0023 = New System.Windows.Forms.MenuItem()
		Me.a0024 = New System.Windows.Forms.MenuItem()
		Me.a0025 = New System.Windows.Forms.MenuItem()
		Me.a0026 = New System.Windows.Forms.MenuItem()
		Me.a0027 = New System.Windows.Forms.MenuItem()
		Me.a0028 = New System.Windows.Forms.MenuItem()
		Me.a0029 = New System.Windows.Forms.MenuItem()
		Me.a0030 = New System.Windows.Forms.MenuItem()
		Me.a0031 = New System.Windows.Forms.MenuItem()
		Me.a0032 = New System.Windows.Forms.MenuItem()
		Me.a0033 = New System.Windows.Forms.MenuItem()
		Me.a0034 = New System.Windows.Forms.MenuItem()
		Me.a0035 = New System.Windows.Forms.MenuItem()
		Me.a0036 = New System.Windows.Forms.MenuItem()
		Me.a0037 = New System.Windows.Forms.MenuItem()
		Me.a0038 = New System.Windows.Forms.MenuItem()
		Me.a0039 = New System.Windows.Forms.MenuItem()
		Me.a0040 = New System.Windows.Forms.MenuItem()
		Me.a0041 = New System.Windows.Forms.MenuItem()
		Me.a0042 = New System.Windows.Forms.MenuItem()
		Me.a0038Stats = New System.Windows.Forms.MenuItem()
		Me.a0044 = New System.Windows.Forms.MenuItem()
		Me.a0045 = New System.Windows.Forms.MenuItem()
		Me.a0046 = New System.Windows.Forms.MenuItem()
		Me.a0047 = New System.Windows.Forms.MenuItem()
		Me.a0048 = New System.Windows.Forms.MenuItem()
		Me.a0049 = New System.Windows.Forms.MenuItem()
		Me.a0050 = New System.Windows.Forms.MenuItem()
		Me.a0051 = New System.Windows.Forms.MenuItem()
		Me.a0052 = New System.Windows.Forms.MenuItem()
		Me.a0157 = New System.Windows.Forms.MenuItem()
		Me.a0158 = New System.Windows.Forms.MenuItem()
		Me.a0159 = New System.Windows.Forms.MenuItem()
		Me.a0160 = New System.Windows.Forms.MenuItem()
		Me.a0161 = New System.Windows.Forms.MenuItem()
		Me.a0162 = New System.Windows.Forms.MenuItem()
		Me.a0053 = New System.Windows.Forms.MenuItem()
		Me.a0151 = New System.Windows.Forms.MenuItem()
		Me.a0152 = New System.Windows.Forms.MenuItem()
		Me.a0153 = New System.Windows.Forms.MenuItem()
		Me.a0154 = New System.Windows.Forms.MenuItem()
		Me.a0155 = New System.Windows.Forms.MenuItem()
		Me.a0156 = New System.Windows.Forms.MenuItem()
		Me.a0054 = New System.Windows.Forms.MenuItem()
		Me.a0055 = New System.Windows.Forms.MenuItem()
		Me.a0163 = New System.Windows.Forms.MenuItem()
		Me.a0164 = New System.Windows.Forms.MenuItem()
		Me.a0165 = New System.Windows.Forms.MenuItem()
		Me.a0166 = New System.Windows.Forms.MenuItem()
		Me.a0167 = New System.Windows.Forms.MenuItem()
		Me.a0203 = New System.Windows.Forms.MenuItem()
		Me.a0168 = New System.Windows.Forms.MenuItem()
		Me.a0104 = New System.Windows.Forms.MenuItem()
		Me.a0105 = New System.Windows.Forms.MenuItem()
		Me.a0106 = New System.Windows.Forms.MenuItem()
		Me.a0204 = New System.Windows.Forms.MenuItem()
		Me.a0102 = New System.Windows.Forms.MenuItem()
		Me.Va0105 = New System.Windows.Forms.MenuItem()
		Me.Va0106 = New System.Windows.Forms.MenuItem()
		Me.a0205 = New System.Windows.Forms.MenuItem()
		Me.a0103 = New System.Windows.Forms.MenuItem()
		Me.a0206 = New System.Windows.Forms.MenuItem()
		Me.a0208 = New System.Windows.Forms.MenuItem()
		Me.a0209 = New System.Windows.Forms.MenuItem()
		Me.a0210 = New System.Windows.Forms.MenuItem()
		Me.a0211 = New System.Windows.Forms.MenuItem()
		Me.a0212 = New System.Windows.Forms.MenuItem()
		Me.a0213 = New System.Windows.Forms.MenuItem()
		Me.a0214 = New System.Windows.Forms.MenuItem()
		Me.a0079 = New System.Windows.Forms.MenuItem()
		Me.a0215 = New System.Windows.Forms.MenuItem()
		Me.a0169 = New System.Windows.Forms.MenuItem()
		Me.a0170 = New System.Windows.Forms.MenuItem()
		Me.a0171 = New System.Windows.Forms.MenuItem()
		Me.a0172 = New System.Windows.Forms.MenuItem()
		Me.a0173 = New System.Windows.Forms.MenuItem()
		Me.a0174 = New System.Windows.Forms.MenuItem()
		Me.a0175 = New System.Windows.Forms.MenuItem()
		Me.a0176 = New System.Windows.Forms.MenuItem()
		Me.a0177 = New System.Windows.Forms.MenuItem()
		Me.a0178 = New System.Windows.Forms.MenuItem()
		Me.a0179 = New System.Windows.Forms.MenuItem()
		Me.a0180 = New System.Windows.Forms.MenuItem()
		Me.a0181 = New System.Windows.Forms.MenuItem()
		Me.a0182 = New System.Windows.Forms.MenuItem()
		Me.a0183 = New System.Windows.Forms.MenuItem()
		Me.a0184 = New System.Windows.Forms.MenuItem()
		Me.a0185 = New System.Windows.Forms.MenuItem()
		Me.a0186 = New System.Windows.Forms.MenuItem()
		Me.a0187 = New System.Windows.Forms.MenuItem()
		Me.a0188 = New System.Windows.Forms.MenuItem()
		Me.a0189 = New System.Windows.Forms.MenuItem()
		Me.a0190 = New System.Windows.Forms.MenuItem()
		Me.a0191 = New System.Windows.Forms.MenuItem()
		Me.a0192 = New System.Windows.Forms.MenuItem()
		Me.a0193 = New System.Windows.Forms.MenuItem()
		Me.a0194 = New System.Windows.Forms.MenuItem()
		Me.a0195 = New System.Windows.Forms.MenuItem()
		Me.a0196 = New System.Windows.Forms.MenuItem()
		Me.a0197 = New System.Windows.Forms.MenuItem()
		Me.a0198 = New System.Windows.Forms.MenuItem()
		Me.a0199 = New System.Windows.Forms.MenuItem()
		Me.a0200 = New System.Windows.Forms.MenuItem()
		Me.a0201 = New System.Windows.Forms.MenuItem()
		Me.a0202 = New System.Windows.Forms.MenuItem()
		Me.a0134 = New System.Windows.Forms.MenuItem()
		Me.a0084 = New System.Windows.Forms.MenuItem()
		Me.a0085 = New System.Windows.Forms.MenuItem()
		Me.a0086 = New System.Windows.Forms.MenuItem()
		Me.a0087 = New System.Windows.Forms.MenuItem()
		Me.a0088 = New System.Windows.Forms.MenuItem()
		Me.a0135 = New System.Windows.Forms.MenuItem()
		Me.a0089 = New System.Windows.Forms.MenuItem()
		Me.a0090 = New System.Windows.Forms.MenuItem()
		Me.a0091 = New System.Windows.Forms.MenuItem()
		Me.a0092 = New System.Windows.Forms.MenuItem()
		Me.a0093 = New System.Windows.Forms.MenuItem()
		Me.a0207 = New System.Windows.Forms.MenuItem()
		Me.a0071 = New System.Windows.Forms.MenuItem()
		Me.a0071IncValues = New System.Windows.Forms.MenuItem()
		Me.a0073 = New System.Windows.Forms.MenuItem()
		Me.a0080 = New System.Windows.Forms.MenuItem()
		Me.a0066 = New System.Windows.Forms.MenuItem()
		Me.a0067 = New System.Windows.Forms.MenuItem()
		Me.a0068 = New System.Windows.Forms.MenuItem()
		Me.a0068RED = New System.Windows.Forms.MenuItem()
		Me.a0068ORANGE = New System.Windows.Forms.MenuItem()
		Me.a0068YELLOW = New System.Windows.Forms.MenuItem()
		Me.a0068GREEN = New System.Windows.Forms.MenuItem()
		Me.a0068BLUE = New System.Windows.Forms.MenuItem()
		Me.a0069 = New System.Windows.Forms.MenuItem()
		Me.a0070 = New System.Windows.Forms.MenuItem()
		Me.a0136 = New System.Windows.Forms.MainMenu()
		Me.a0137 = New System.Windows.Forms.MenuItem()
		Me.a0083 = New System.Windows.Forms.TreeView()
		Me.a0138 = New System.Windows.Forms.Panel()
		Me.a0139 = New System.Windows.Forms.Label()
		Me.a0140 = New System.Windows.Forms.Label()
		Me.a0141 = New System.Windows.Forms.TextBox()
		Me.a0142 = New System.Windows.Forms.Label()
		Me.a0143 = New System.Windows.Forms.PictureBox()
		Me.picBoard = New System.Windows.Forms.PictureBox()
		Me.a0145 = New System.Windows.Forms.Panel()
		Me.StatusPanel = New System.Windows.Forms.PictureBox()
		Me.a0147 = New System.Windows.Forms.PictureBox()
		Me.a0148 = New System.Windows.Forms.PictureBox()
		Me.a0149 = New System.Windows.Forms.PictureBox()
		Me.a0150 = New System.Windows.Forms.PictureBox()
		Me.a0081 = New System.Windows.Forms.TextBox()
		Me.a0082 = New System.Windows.Forms.ComboBox()
		Me.a0094.Text = "Orange"
		Me.a0095.Text = "Red"
		Me.a0096.Text = "Gray"
		Me.a0097.Text = "Yellow"
		Me.a0000.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0098, Me.a0099, Me.a0100, Me.a0101, Me.a0056, Me.a0057})
		Me.a0000.Text = "All Number 9s"
		Me.a0098.Text = "Gray"
		Me.a0099.Text = "Red"
		Me.a0100.Text = "Orange"
		Me.a0101.Text = "Yellow"
		Me.a0056.Text = "Green"
		Me.a0057.Text = "Blue"
		Me.a0058.Text = "Blue"
		Me.a0059.Text = "Green"
		Me.a0001.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0096, Me.a0095, Me.a0094, Me.a0097, Me.a0059, Me.a0058})
		Me.a0001.Text = "All Number 8s"
		Me.a0060.Text = "Red"
		Me.a0061.Text = "Gray"
		Me.a0002.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0061, Me.a0060, Me.a0062, Me.a0063, Me.a0064, Me.a0065})
		Me.a0002.Text = "All Number 7s"
		Me.a0062.Text = "Orange"
		Me.a0063.Text = "Yellow"
		Me.a0064.Text = "Green"
		Me.a0065.Text = "Blue"
		Me.a0003.Text = "Undo"
		Me.a0109.Text = "Blue"
		Me.a0004.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0110, Me.a0111, Me.a0112, Me.a0113, Me.a0114, Me.a0115})
		Me.a0004.Text = "All Number 4s"
		Me.a0110.Text = "Gray"
		Me.a0111.Text = "Red"
		Me.a0112.Text = "Orange"
		Me.a0113.Text = "Yellow"
		Me.a0114.Text = "Green"
		Me.a0115.Text = "Blue"
		Me.a0116.Text = "Blue"
		Me.a0117.Text = "Gray"
		Me.a0005.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0117, Me.a0118, Me.a0119, Me.a0120, Me.a0121, Me.a0116})
		Me.a0005.Text = "All Number 3s"
		Me.a0118.Text = "Red"
		Me.a0119.Text = "Orange"
		Me.a0120.Text = "Yellow"
		Me.a0121.Text = "Green"
		Me.a0122.Text = "Blue"
		Me.a0123.Text = "Gray"
		Me.a0006.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0123, Me.a0124, Me.a0125, Me.a0126, Me.a0127, Me.a0109})
		Me.a0006.Text = "All Number 6s"
		Me.a0124.Text = "Red"
		Me.a0125.Text = "Orange"
		Me.a0126.Text = "Yellow"
		Me.a0127.Text = "Green"
		Me.a0128.Text = "Blue"
		Me.a0129.Text = "Green"
		Me.a0007.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0130, Me.a0131, Me.a0132, Me.a0133, Me.a0129, Me.a0128})
		Me.a0007.Text = "All Number 5s"
		Me.a0130.Text = "Gray"
		Me.a0131.Text = "Red"
		Me.a0132.Text = "Orange"
		Me.a0133.Text = "Yellow"
		Me.a0008.Text = "Other Titles"
		Me.a0009.Text = "-"
		Me.a0010.Text = "Help"
		Me.a0011.Text = "-"
		Me.a0012.Text = "Register"
		Me.a0010Main.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0015, Me.a0016, Me.a0010, Me.a0011, Me.a0008, Me.a0009, Me.a0012})
		Me.a0010Main.Text = "Help"
		Me.a0015.Text = "About"
		Me.a0016.Text = "Credits"
		Me.tmrHintPlayback.Interval = 2000
		Me.tmrClock.Interval = 1000
		Me.tmrCursorBlink.Interval = 250
		Me.tmrSolved.Interval = 1000
		Me.tmrCellBlink.Interval = 500
		Me.a0022.Text = "Skin Presets"
		Me.a0023.Text = "Sounds On"
		Me.a0024.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0023, Me.a0025, Me.a0026, Me.a0027, Me.a0028, Me.a0029})
		Me.a0024.Text = "Sounds"
		Me.a0025.Text = "-"
		Me.a0026.Text = "Startup"
		Me.a0027.Text = "Close"
		Me.a0028.Text = "Click"
		Me.a0029.Text = "Undo"
		Me.a0030.Text = "Background Styles"
		Me.a0031.Text = "Number Styles"
		Me.a0032.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0031, Me.a0030, Me.a0022, Me.a0024, Me.a0033, Me.a0038})
		Me.a0032.Text = "Options"
		Me.a0033.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0034, Me.a0035, Me.a0036, Me.a0037})
		Me.a0033.Text = "Info Panel"
		Me.a0034.Text = "Color Code Game Score"
		Me.a0035.Text = "Show Timer"
		Me.a0036.Text = "Show Game Score and Rating"
		Me.a0037.Text = "Timer Shows Days"
		Me.a0038.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0039})
		Me.a0038.Text = "Advanced"
		Me.a0039.Text = "Backlight Always On"
		Me.a0040.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0041, Me.a0042, Me.a0038Stats})
		Me.a0040.Text = "Game Information"
		Me.a0041.Text = "Score"
		Me.a0042.Text = "Rating"
		Me.a0038Stats.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0044, Me.a0045, Me.a0046, Me.a0047, Me.a0048, Me.a0049, Me.a0050, Me.a0051})
		Me.a0038Stats.Text = "Advanced Statistics"
		Me.a0044.Text = "Simple"
		Me.a0045.Text = "Easy"
		Me.a0046.Text = "Medium"
		Me.a0047.Text = "Hard"
		Me.a0048.Text = "Very Hard"
		Me.a0049.Text = "Kakuro Master!"
		Me.a0050.Text = "-"
		Me.a0051.Text = "Reset Statistics"
		Me.a0052.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0157, Me.a0158, Me.a0159, Me.a0160, Me.a0161, Me.a0162})
		Me.a0052.Text = "Easy"
		Me.a0157.Text = "3x3"
		Me.a0158.Text = "4x4"
		Me.a0159.Text = "5x5"
		Me.a0160.Text = "6x6"
		Me.a0161.Text = "7x7"
		Me.a0162.Text = "8x8"
		Me.a0053.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0151, Me.a0152, Me.a0153, Me.a0154, Me.a0155, Me.a0156})
		Me.a0053.Text = "Simple (Learner)"
		Me.a0151.Text = "3x3"
		Me.a0152.Text = "4x4"
		Me.a0153.Text = "5x5"
		Me.a0154.Text = "6x6"
		Me.a0155.Text = "7x7"
		Me.a0156.Text = "8x8"
		Me.a0054.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0053, Me.a0052, Me.a0055, Me.a0203, Me.a0204, Me.a0205})
		Me.a0054.Text = "Create New Kakuro"
		Me.a0055.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0163, Me.a0164, Me.a0165, Me.a0166, Me.a0167})
		Me.a0055.Text = "Medium"
		Me.a0163.Text = "4x4"
		Me.a0164.Text = "5x5"
		Me.a0165.Text = "6x6"
		Me.a0166.Text = "7x7"
		Me.a0167.Text = "8x8"
		Me.a0203.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0168, Me.a0104, Me.a0105, Me.a0106})
		Me.a0203.Text = "Hard"
		Me.a0168.Text = "5x5"
		Me.a0104.Text = "6x6"
		Me.a0105.Text = "7x7"
		Me.a0106.Text = "8x8"
		Me.a0204.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0102, Me.Va0105, Me.Va0106})
		Me.a0204.Text = "Very Hard"
		Me.a0102.Text = "6x6"
		Me.Va0105.Text = "7x7"
		Me.Va0106.Text = "8x8"
		Me.a0205.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0103})
		Me.a0205.Text = "Master!"
		Me.a0103.Text = "8x8"
		Me.a0206.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0054, Me.a0208, Me.a0003, Me.a0079, Me.a0215, Me.a0032, Me.a0207, Me.a0040, Me.a0010Main})
		Me.a0206.Text = "Menu"
		Me.a0208.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0209, Me.a0210, Me.a0211, Me.a0212, Me.a0213, Me.a0214})
		Me.a0208.Text = "Number Color"
		Me.a0209.Text = "Dark Gray"
		Me.a0210.Text = "Red"
		Me.a0211.Text = "Orange"
		Me.a0212.Text = "Yellow"
		Me.a0213.Text = "Green"
		Me.a0214.Text = "Blue"
		Me.a0079.Text = "Combo List"
		Me.a0215.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0169, Me.a0201})
		Me.a0215.Text = "Tools"
		Me.a0169.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0170, Me.a0171, Me.a0172, Me.a0173, Me.a0180, Me.a0190, Me.a0191})
		Me.a0169.Text = "Clear Numbers or Candidates"
		Me.a0170.Text = "Clear All Numbers"
		Me.a0171.Text = "Clear All Candidates"
		Me.a0172.Text = "-"
		Me.a0173.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0174, Me.a0175, Me.a0176, Me.a0177, Me.a0178, Me.a0179})
		Me.a0173.Text = "Clear Numbers by Color"
		Me.a0174.Text = "Clear All DARK GRAY Entries"
		Me.a0175.Text = "Clear All RED Entries"
		Me.a0176.Text = "Clear All ORANGE Entries"
		Me.a0177.Text = "Clear All YELLOW Entries"
		Me.a0178.Text = "Clear All GREEN Entries"
		Me.a0179.Text = "Clear All BLUE Entries"
		Me.a0180.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0181, Me.a0182, Me.a0183, Me.a0184, Me.a0185, Me.a0186, Me.a0187, Me.a0188, Me.a0189})
		Me.a0180.Text = "Clear Numbers by Value"
		Me.a0181.Text = "Clear All 1s"
		Me.a0182.Text = "Clear All 2s"
		Me.a0183.Text = "Clear All 3s"
		Me.a0184.Text = "Clear All 4s"
		Me.a0185.Text = "Clear All 5s"
		Me.a0186.Text = "Clear All 6s"
		Me.a0187.Text = "Clear All 7s"
		Me.a0188.Text = "Clear All 8s"
		Me.a0189.Text = "Clear All 9s"
		Me.a0190.Text = "-"
		Me.a0191.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0192, Me.a0193, Me.a0194, Me.a0195, Me.a0196, Me.a0197, Me.a0198, Me.a0199, Me.a0200})
		Me.a0191.Text = "Clear Candidates by Value"
		Me.a0192.Text = "Clear All 1s"
		Me.a0193.Text = "Clear All 2s"
		Me.a0194.Text = "Clear All 3s"
		Me.a0195.Text = "Clear All 4s"
		Me.a0196.Text = "Clear All 5s"
		Me.a0197.Text = "Clear All 6s"
		Me.a0198.Text = "Clear All 7s"
		Me.a0199.Text = "Clear All 8s"
		Me.a0200.Text = "Clear All 9s"
		Me.a0201.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0202, Me.a0135, Me.a0005, Me.a0004, Me.a0007, Me.a0006, Me.a0002, Me.a0001, Me.a0000})
		Me.a0201.Text = "Change Number Color"
		Me.a0202.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0134, Me.a0084, Me.a0085, Me.a0086, Me.a0087, Me.a0088})
		Me.a0202.Text = "All Number 1s"
		Me.a0134.Text = "Gray"
		Me.a0084.Text = "Red"
		Me.a0085.Text = "Orange"
		Me.a0086.Text = "Yellow"
		Me.a0087.Text = "Green"
		Me.a0088.Text = "Blue"
		Me.a0135.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0089, Me.a0090, Me.a0091, Me.a0092, Me.a0093, Me.a0122})
		Me.a0135.Text = "All Number 2s"
		Me.a0089.Text = "Gray"
		Me.a0090.Text = "Red"
		Me.a0091.Text = "Orange"
		Me.a0092.Text = "Yellow"
		Me.a0093.Text = "Green"
		Me.a0207.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0071, Me.a0071IncValues, Me.a0073, Me.a0080, Me.a0066, Me.a0067, Me.a0068, Me.a0069, Me.a0070})
		Me.a0207.Text = "Hints and Wizards"
		Me.a0071.Text = "Unique Combos (10%)"
		Me.a0071IncValues.Text = "Unique Combos inc. Values (20%)"
		Me.a0073.Text = "Naked Singles (20%)"
		Me.a0080.Text = "-"
		Me.a0066.Text = "Indicate Wrong Values (100%)"
		Me.a0067.Text = "Remove Wrong Values (100%)"
		Me.a0068.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0068RED, Me.a0068ORANGE, Me.a0068YELLOW, Me.a0068GREEN, Me.a0068BLUE})
		Me.a0068.Text = "Colorize Correct Values (100%)"
		Me.a0068RED.Text = "Red"
		Me.a0068ORANGE.Text = "Orange"
		Me.a0068YELLOW.Text = "Yellow"
		Me.a0068GREEN.Text = "Green"
		Me.a0068BLUE.Text = "Blue"
		Me.a0069.Text = "Suggest a Cell (100%)"
		Me.a0070.Text = "Suggest a Value (100%)"
		Me.a0136.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a0137, Me.a0206})
		Me.a0137.Text = "Exit"
		Me.a0083.ImageIndex = -1
		Me.a0083.Location = New System.Drawing.Point(708, 18)
		Me.a0083.SelectedImageIndex = -1
		Me.a0083.Size = New System.Drawing.Size(16, 14)
		Me.a0083.Visible = False
		Me.a0138.Controls.Add(Me.a0139)
		Me.a0138.Controls.Add(Me.a0140)
		Me.a0138.Controls.Add(Me.a0141)
		Me.a0138.Controls.Add(Me.a0142)
		Me.a0138.Location = New System.Drawing.Point(442, 8)
		Me.a0138.Size = New System.Drawing.Size(240, 304)
		Me.a0138.Visible = False
		Me.a0139.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Bold)
		Me.a0139.Location = New System.Drawing.Point(18, 77)
		Me.a0139.Size = New System.Drawing.Size(152, 22)
		Me.a0139.Text = "Please enter the unlock key you received below:"
		Me.a0139.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.a0140.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Bold)
		Me.a0140.Location = New System.Drawing.Point(18, 12)
		Me.a0140.Size = New System.Drawing.Size(152, 22)
		Me.a0140.Text = "Your Unique Norlarix Kakuro Serial number is shown below:"
		Me.a0140.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.a0141.Location = New System.Drawing.Point(10, 111)
		Me.a0141.Size = New System.Drawing.Size(152, 25)
		Me.a0141.Text = ""
		Me.a0142.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
		Me.a0142.Location = New System.Drawing.Point(6, 48)
		Me.a0142.Size = New System.Drawing.Size(152, 22)
		Me.a0142.Text = "00000000"
		Me.a0142.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.a0143.Location = New System.Drawing.Point(374, 204)
		Me.a0143.Size = New System.Drawing.Size(220, 147)
		Me.a0143.Visible = False
		Me.picBoard.Location = New System.Drawing.Point(2, 2)
		Me.picBoard.Size = New System.Drawing.Size(100, 100)
		Me.a0145.Controls.Add(Me.StatusPanel)
		Me.a0145.Location = New System.Drawing.Point(18, 250)
		Me.a0145.Size = New System.Drawing.Size(220, 20)
		Me.StatusPanel.Size = New System.Drawing.Size(100, 100)
		Me.a0147.Location = New System.Drawing.Point(284, 18)
		Me.a0147.Size = New System.Drawing.Size(2, 29)
		Me.a0148.Location = New System.Drawing.Point(300, 40)
		Me.a0148.Size = New System.Drawing.Size(29, 2)
		Me.a0149.Location = New System.Drawing.Point(298, 24)
		Me.a0149.Size = New System.Drawing.Size(29, 2)
		Me.a0150.Location = New System.Drawing.Point(342, 18)
		Me.a0150.Size = New System.Drawing.Size(2, 29)
		Me.a0081.BackColor = System.Drawing.Color.White
		Me.a0081.Font = New System.Drawing.Font("Nina", 11.25!, System.Drawing.FontStyle.Bold)
		Me.a0081.Location = New System.Drawing.Point(132, 346)
		Me.a0081.Multiline = True
		Me.a0081.ReadOnly = True
		Me.a0081.Size = New System.Drawing.Size(78, 92)
		Me.a0081.Text = "TextBox1"
		Me.a0081.Visible = False
		Me.a0082.Location = New System.Drawing.Point(204, 150)
		Me.a0082.Size = New System.Drawing.Size(86, 26)
		Me.a0082.Visible = False
		Me.ClientSize = New System.Drawing.Size(738, 582)
		Me.Controls.Add(Me.a0082)
		Me.Controls.Add(Me.a0081)
		Me.Controls.Add(Me.a0147)
		Me.Controls.Add(Me.a0148)
		Me.Controls.Add(Me.a0149)
		Me.Controls.Add(Me.a0150)
		Me.Controls.Add(Me.a0083)
		Me.Controls.Add(Me.a0138)
		Me.Controls.Add(Me.a0143)
		Me.Controls.Add(Me.picBoard)
		Me.Controls.Add(Me.a0145)
		Me.Menu = Me.a0136
		Me.Text = "Norlarix Kakuro"
	End Sub
#End Region
End Class
End Namespace
