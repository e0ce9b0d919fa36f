Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents LoginPanel As System.Windows.Forms.Panel
    Friend WithEvents H11 As System.Windows.Forms.PictureBox
    Friend WithEvents ServerIp As Corp_Admin.ipTextBox
    Friend WithEvents Password As System.Windows.Forms.TextBox
    Friend WithEvents LoginErr As System.Windows.Forms.Label
    Friend WithEvents CheckLogin As System.Windows.Forms.Button
    Friend WithEvents UserName As System.Windows.Forms.TextBox
    Friend WithEvents PB4 As System.Windows.Forms.PictureBox
    'Syncronization timers...
    Friend WithEvents SyncData As System.Windows.Forms.Timer
    Friend WithEvents SyncAdmin As System.Windows.Forms.Timer
    Friend WithEvents t1 As System.Windows.Forms.TabPage
    Friend WithEvents F5 As System.Windows.Forms.CheckBox
    Friend WithEvents H2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents clienttips As System.Windows.Forms.LinkLabel
    Friend WithEvents rmGroup As System.Windows.Forms.Button
    Friend WithEvents PCInfoName As System.Windows.Forms.Label
    Friend WithEvents F1 As System.Windows.Forms.CheckBox
    Friend WithEvents F3 As System.Windows.Forms.CheckBox
    Friend WithEvents F2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents AllClients As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AllGroups As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents newgroup As System.Windows.Forms.Button
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents H1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents t2 As System.Windows.Forms.TabPage
    Friend WithEvents H3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents AllNetworks As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UpdateNetwork As System.Windows.Forms.Button
    Friend WithEvents AddRange As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents t3 As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents H4 As System.Windows.Forms.PictureBox
    Friend WithEvents fild6 As System.Windows.Forms.Label
    Friend WithEvents fil6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents t5 As System.Windows.Forms.TabPage
    Friend WithEvents H7 As System.Windows.Forms.PictureBox
    Friend WithEvents H6 As System.Windows.Forms.PictureBox
    Friend WithEvents RMUser As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents AllUsers As System.Windows.Forms.ListView
    Friend WithEvents UserCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents AccountCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents UpdateUser As System.Windows.Forms.Button
    Friend WithEvents AddUser As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents t6 As System.Windows.Forms.TabPage
    Friend WithEvents H9 As System.Windows.Forms.PictureBox
    Friend WithEvents H8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents t7 As System.Windows.Forms.TabPage
    Friend WithEvents H10 As System.Windows.Forms.PictureBox
    Friend WithEvents ResultCount As System.Windows.Forms.Label
    Friend WithEvents Save_XML As System.Windows.Forms.Button
    Friend WithEvents Save_CVS As System.Windows.Forms.Button
    Friend WithEvents Save_Text As System.Windows.Forms.Button
    Friend WithEvents t8 As System.Windows.Forms.TabPage
    Friend WithEvents ViewHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents tb_search_result As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents AC_Username As System.Windows.Forms.TextBox
    Friend WithEvents AC_Login As System.Windows.Forms.Button
    Friend WithEvents AC_ADDLic As System.Windows.Forms.Button
    Friend WithEvents AC_GetKey As System.Windows.Forms.Button
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents SetLic As System.Windows.Forms.Button
    Friend WithEvents Lic As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents D_DateE As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents D_DateS As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents D_LCnt As System.Windows.Forms.Label
    Friend WithEvents D_Username As System.Windows.Forms.Label
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ab1 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.LinkLabel
    Friend WithEvents l2 As System.Windows.Forms.LinkLabel
    Friend WithEvents l1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ab2 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents ab3 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents t4 As System.Windows.Forms.TabPage
    Friend WithEvents H5 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HP2 As System.Windows.Forms.Label
    Friend WithEvents HP1 As System.Windows.Forms.Label
    Friend WithEvents HPI As System.Windows.Forms.ImageList
    Friend WithEvents Activate As System.Windows.Forms.Panel
    Friend WithEvents FUsername As System.Windows.Forms.Button
    Friend WithEvents FProdKey As System.Windows.Forms.Button
    Friend WithEvents AT6 As System.Windows.Forms.PictureBox
    Friend WithEvents AT4 As System.Windows.Forms.Label
    Friend WithEvents AT3 As System.Windows.Forms.Label
    Friend WithEvents ATUsername As System.Windows.Forms.TextBox
    Friend WithEvents AT5 As System.Windows.Forms.Label
    Friend WithEvents ATSubmit As System.Windows.Forms.Button
    Friend WithEvents ATProdKey As System.Windows.Forms.TextBox
    Friend WithEvents AT2 As System.Windows.Forms.Label
    Friend WithEvents AT1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents WhiteBG As System.Windows.Forms.PictureBox
    Friend WithEvents PBActivate As System.Windows.Forms.PictureBox
    Friend WithEvents warnmsg As System.Windows.Forms.LinkLabel
    Friend WithEvents tb1 As System.Windows.Forms.PictureBox
    Friend WithEvents tb2 As System.Windows.Forms.PictureBox
    Friend WithEvents tb3 As System.Windows.Forms.PictureBox
    Friend WithEvents tb4 As System.Windows.Forms.PictureBox
    Friend WithEvents tb5 As System.Windows.Forms.PictureBox
    Friend WithEvents tb6 As System.Windows.Forms.PictureBox
    Friend WithEvents tb7 As System.Windows.Forms.PictureBox
    Friend WithEvents tb8 As System.Windows.Forms.PictureBox
    Friend WithEvents tb9 As System.Windows.Forms.PictureBox
    Friend WithEvents IconsLib1 As System.Windows.Forms.ImageList
    Friend WithEvents IconsLib2 As System.Windows.Forms.ImageList

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.IconsLib2 = New System.Windows.Forms.ImageList(Me.components)
        Me.IconsLib1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LoginPanel = New System.Windows.Forms.Panel()
        Me.H11 = New System.Windows.Forms.PictureBox()
        Me.ServerIp = New Corp_Admin.ipTextBox()
        Me.Password = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LoginErr = New System.Windows.Forms.Label()
        Me.CheckLogin = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.UserName = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PB3 = New System.Windows.Forms.PictureBox()
        Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.SyncData = New System.Windows.Forms.Timer(Me.components)
        Me.SyncAdmin = New System.Windows.Forms.Timer(Me.components)
        Me.t1 = New System.Windows.Forms.TabPage()
        Me.F5 = New System.Windows.Forms.CheckBox()
        Me.H2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.clienttips = New System.Windows.Forms.LinkLabel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.F4 = New System.Windows.Forms.CheckBox()
        Me.rmGroup = New System.Windows.Forms.Button()
        Me.PCInfoName = New System.Windows.Forms.Label()
        Me.F1 = New System.Windows.Forms.CheckBox()
        Me.F3 = New System.Windows.Forms.CheckBox()
        Me.F2 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.AllClients = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.AllGroups = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.newgroup = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.H1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.t2 = New System.Windows.Forms.TabPage()
        Me.H3 = New System.Windows.Forms.PictureBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ForceProbe = New System.Windows.Forms.Button()
        Me.DelNetwork = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SnapProbe = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveNetOptions = New System.Windows.Forms.Button()
        Me.NetProbe = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.AllNetworks = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.UpdateNetwork = New System.Windows.Forms.Button()
        Me.AddRange = New System.Windows.Forms.Button()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.t3 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.H4 = New System.Windows.Forms.PictureBox()
        Me.fild6 = New System.Windows.Forms.Label()
        Me.fil6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.fild5 = New System.Windows.Forms.Label()
        Me.fil5 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.fild4 = New System.Windows.Forms.Label()
        Me.fil4 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.fild3 = New System.Windows.Forms.Label()
        Me.fil3 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.AutoUpdate = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.fild1 = New System.Windows.Forms.Label()
        Me.fil1 = New System.Windows.Forms.Label()
        Me.fild2 = New System.Windows.Forms.Label()
        Me.fil2 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CheckWeb = New System.Windows.Forms.Button()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.ManPol = New System.Windows.Forms.Button()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.IPC = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.t5 = New System.Windows.Forms.TabPage()
        Me.H7 = New System.Windows.Forms.PictureBox()
        Me.H6 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.RMUser = New System.Windows.Forms.Button()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.KickUser = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AllLoggedUsers = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.AllUsers = New System.Windows.Forms.ListView()
        Me.UserCol = New System.Windows.Forms.ColumnHeader()
        Me.NameCol = New System.Windows.Forms.ColumnHeader()
        Me.AccountCol = New System.Windows.Forms.ColumnHeader()
        Me.UpdateUser = New System.Windows.Forms.Button()
        Me.AddUser = New System.Windows.Forms.Button()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.t6 = New System.Windows.Forms.TabPage()
        Me.H9 = New System.Windows.Forms.PictureBox()
        Me.H8 = New System.Windows.Forms.PictureBox()
        Me.SoftwareResults = New System.Windows.Forms.ListView()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.SoftwareLabel = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RMMSI = New System.Windows.Forms.Button()
        Me.UpdateMSI = New System.Windows.Forms.Button()
        Me.AddMSI = New System.Windows.Forms.Button()
        Me.StartSoftSearch = New System.Windows.Forms.Button()
        Me.SearchQuery = New System.Windows.Forms.TextBox()
        Me.AllMSI = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.t7 = New System.Windows.Forms.TabPage()
        Me.H10 = New System.Windows.Forms.PictureBox()
        Me.ResultCount = New System.Windows.Forms.Label()
        Me.Save_XML = New System.Windows.Forms.Button()
        Me.Save_CVS = New System.Windows.Forms.Button()
        Me.Save_Text = New System.Windows.Forms.Button()
        Me.r3d = New System.Windows.Forms.Label()
        Me.r2D = New System.Windows.Forms.Label()
        Me.R1d = New System.Windows.Forms.Label()
        Me.R_2 = New System.Windows.Forms.NumericUpDown()
        Me.R33 = New System.Windows.Forms.ComboBox()
        Me.R3 = New System.Windows.Forms.CheckBox()
        Me.R_3 = New System.Windows.Forms.NumericUpDown()
        Me.R22 = New System.Windows.Forms.ComboBox()
        Me.R11 = New System.Windows.Forms.ComboBox()
        Me.C8 = New System.Windows.Forms.CheckBox()
        Me.C7 = New System.Windows.Forms.CheckBox()
        Me.C4 = New System.Windows.Forms.CheckBox()
        Me.R2 = New System.Windows.Forms.CheckBox()
        Me.R1 = New System.Windows.Forms.CheckBox()
        Me.R_1 = New System.Windows.Forms.NumericUpDown()
        Me.OS = New System.Windows.Forms.ComboBox()
        Me.GenReport = New System.Windows.Forms.Button()
        Me.D4 = New System.Windows.Forms.RadioButton()
        Me.DateTime = New System.Windows.Forms.DateTimePicker()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.D1 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.D3 = New System.Windows.Forms.RadioButton()
        Me.D2 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.C6 = New System.Windows.Forms.CheckBox()
        Me.C5 = New System.Windows.Forms.CheckBox()
        Me.C3 = New System.Windows.Forms.CheckBox()
        Me.C2 = New System.Windows.Forms.CheckBox()
        Me.C1 = New System.Windows.Forms.CheckBox()
        Me.AllReports = New System.Windows.Forms.ListView()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.t8 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.help_pg = New System.Windows.Forms.TabPage()
        Me.ViewHelp = New System.Windows.Forms.RichTextBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.HelpTopic = New System.Windows.Forms.Label()
        Me.HelpView = New System.Windows.Forms.TreeView()
        Me.HelpLib = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.search_help_pg = New System.Windows.Forms.TabPage()
        Me.tb_search_result = New System.Windows.Forms.RichTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.lbl_search_title = New System.Windows.Forms.Label()
        Me.SearchView = New System.Windows.Forms.TreeView()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_search = New System.Windows.Forms.Button()
        Me.tb_search_help = New System.Windows.Forms.TextBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.AC_Username = New System.Windows.Forms.TextBox()
        Me.AC_Login = New System.Windows.Forms.Button()
        Me.AC_ADDLic = New System.Windows.Forms.Button()
        Me.AC_GetKey = New System.Windows.Forms.Button()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.SetLic = New System.Windows.Forms.Button()
        Me.Lic = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.D_DateE = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.D_DateS = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.D_LCnt = New System.Windows.Forms.Label()
        Me.D_Username = New System.Windows.Forms.Label()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ab1 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.LinkLabel()
        Me.l2 = New System.Windows.Forms.LinkLabel()
        Me.l1 = New System.Windows.Forms.LinkLabel()
        Me.ab2 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.ab3 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.t4 = New System.Windows.Forms.TabPage()
        Me.H5 = New System.Windows.Forms.PictureBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.RMSchedule = New System.Windows.Forms.Button()
        Me.UpateSchedule = New System.Windows.Forms.Button()
        Me.NewEvent = New System.Windows.Forms.Button()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.AllSchedules = New System.Windows.Forms.ListView()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.SoftwareSearchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ChatTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ReportCnt = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.HP2 = New System.Windows.Forms.Label()
        Me.HP1 = New System.Windows.Forms.Label()
        Me.HPI = New System.Windows.Forms.ImageList(Me.components)
        Me.Activate = New System.Windows.Forms.Panel()
        Me.FUsername = New System.Windows.Forms.Button()
        Me.FProdKey = New System.Windows.Forms.Button()
        Me.AT6 = New System.Windows.Forms.PictureBox()
        Me.AT4 = New System.Windows.Forms.Label()
        Me.AT3 = New System.Windows.Forms.Label()
        Me.ATUsername = New System.Windows.Forms.TextBox()
        Me.AT5 = New System.Windows.Forms.Label()
        Me.ATSubmit = New System.Windows.Forms.Button()
        Me.ATProdKey = New System.Windows.Forms.TextBox()
        Me.AT2 = New System.Windows.Forms.Label()
        Me.AT1 = New System.Windows.Forms.Label()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.WhiteBG = New System.Windows.Forms.PictureBox()
        Me.PBActivate = New System.Windows.Forms.PictureBox()
        Me.warnmsg = New System.Windows.Forms.LinkLabel()
        Me.tb1 = New System.Windows.Forms.PictureBox()
        Me.tb2 = New System.Windows.Forms.PictureBox()
        Me.tb3 = New System.Windows.Forms.PictureBox()
        Me.tb4 = New System.Windows.Forms.PictureBox()
        Me.tb5 = New System.Windows.Forms.PictureBox()
        Me.tb6 = New System.Windows.Forms.PictureBox()
        Me.tb7 = New System.Windows.Forms.PictureBox()
        Me.tb8 = New System.Windows.Forms.PictureBox()
        Me.tb9 = New System.Windows.Forms.PictureBox()
        Me.LoginPanel.SuspendLayout()
        Me.t1.SuspendLayout()
        Me.t2.SuspendLayout()
        Me.t3.SuspendLayout()
        Me.t5.SuspendLayout()
        Me.t6.SuspendLayout()
        Me.t7.SuspendLayout()
        CType(Me.R_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.t8.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.help_pg.SuspendLayout()
        Me.search_help_pg.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.t4.SuspendLayout()
        Me.Activate.SuspendLayout()
        Me.SuspendLayout()
        '
        'IconsLib2
        '
        Me.IconsLib2.ImageSize = New System.Drawing.Size(16, 16)
        Me.IconsLib2.ImageStream = CType(resources.GetObject("IconsLib2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconsLib2.TransparentColor = System.Drawing.Color.Transparent
        '
        'IconsLib1
        '
        Me.IconsLib1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IconsLib1.ImageStream = CType(resources.GetObject("IconsLib1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconsLib1.TransparentColor = System.Drawing.Color.Transparent
        '
        'LoginPanel
        '
        Me.LoginPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoginPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.LoginPanel.Controls.Add(Me.H11)
        Me.LoginPanel.Controls.Add(Me.ServerIp)
        Me.LoginPanel.Controls.Add(Me.Password)
        Me.LoginPanel.Controls.Add(Me.Label29)
        Me.LoginPanel.Controls.Add(Me.LoginErr)
        Me.LoginPanel.Controls.Add(Me.CheckLogin)
        Me.LoginPanel.Controls.Add(Me.Label30)
        Me.LoginPanel.Controls.Add(Me.UserName)
        Me.LoginPanel.Controls.Add(Me.Label28)
        Me.LoginPanel.Controls.Add(Me.PB3)
        Me.LoginPanel.Controls.Add(Me.PB4)
        Me.LoginPanel.Location = New System.Drawing.Point(1064, 16)
        Me.LoginPanel.Name = "LoginPanel"
        Me.LoginPanel.Size = New System.Drawing.Size(800, 592)
        Me.LoginPanel.TabIndex = 5
        '
        'H11
        '
        Me.H11.BackColor = System.Drawing.Color.White
        Me.H11.Cursor = System.Windows.Forms.Cursors.Help
        Me.H11.Image = CType(resources.GetObject("H11.Image"), System.Drawing.Image)
        Me.H11.Location = New System.Drawing.Point(600, 208)
        Me.H11.Name = "H11"
        Me.H11.Size = New System.Drawing.Size(32, 32)
        Me.H11.TabIndex = 39
        Me.H11.TabStop = False
        '
        'ServerIp
        '
        Me.ServerIp.BackColor = System.Drawing.Color.AliceBlue
        Me.ServerIp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ServerIp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ServerIp.IPaddress = "0.0.0.0"
        Me.ServerIp.Location = New System.Drawing.Point(600, 256)
        Me.ServerIp.Name = "ServerIp"
        Me.ServerIp.rangeAEnabled = True
        Me.ServerIp.rangeAMaximun = 255
        Me.ServerIp.rangeAMininum = 0
        Me.ServerIp.RangeAValue = 0
        Me.ServerIp.rangeBEnabled = True
        Me.ServerIp.rangeBMaximun = 255
        Me.ServerIp.rangeBMininum = 0
        Me.ServerIp.RangeBValue = 0
        Me.ServerIp.rangeCEnabled = True
        Me.ServerIp.rangeCMaximun = 255
        Me.ServerIp.rangeCMininum = 0
        Me.ServerIp.RangeCValue = 0
        Me.ServerIp.rangeDEnabled = True
        Me.ServerIp.rangeDMaximun = 255
        Me.ServerIp.rangeDMininum = 0
        Me.ServerIp.RangeDValue = 0
        Me.ServerIp.Size = New System.Drawing.Size(160, 24)
        Me.ServerIp.TabIndex = 0
        '
        'Password
        '
        Me.Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Password.Location = New System.Drawing.Point(600, 160)
        Me.Password.Name = "Password"
        Me.Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password.Size = New System.Drawing.Size(160, 20)
        Me.Password.TabIndex = 2
        Me.Password.Text = ""
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label29.Location = New System.Drawing.Point(512, 163)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(200, 20)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "PASSWORD"
        '
        'LoginErr
        '
        Me.LoginErr.BackColor = System.Drawing.Color.White
        Me.LoginErr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginErr.ForeColor = System.Drawing.Color.Maroon
        Me.LoginErr.Location = New System.Drawing.Point(512, 288)
        Me.LoginErr.Name = "LoginErr"
        Me.LoginErr.Size = New System.Drawing.Size(248, 40)
        Me.LoginErr.TabIndex = 11
        '
        'CheckLogin
        '
        Me.CheckLogin.BackColor = System.Drawing.Color.LightSlateGray
        Me.CheckLogin.BackgroundImage = CType(resources.GetObject("CheckLogin.BackgroundImage"), System.Drawing.Image)
        Me.CheckLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckLogin.Location = New System.Drawing.Point(640, 208)
        Me.CheckLogin.Name = "CheckLogin"
        Me.CheckLogin.Size = New System.Drawing.Size(120, 23)
        Me.CheckLogin.TabIndex = 3
        Me.CheckLogin.Text = "Login"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label30.Location = New System.Drawing.Point(520, 260)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(152, 20)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "SERVER"
        '
        'UserName
        '
        Me.UserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UserName.Location = New System.Drawing.Point(600, 128)
        Me.UserName.Name = "UserName"
        Me.UserName.Size = New System.Drawing.Size(160, 20)
        Me.UserName.TabIndex = 1
        Me.UserName.Text = ""
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label28.Location = New System.Drawing.Point(512, 130)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(200, 16)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "USER NAME"
        '
        'PB3
        '
        Me.PB3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB3.BackgroundImage = CType(resources.GetObject("PB3.BackgroundImage"), System.Drawing.Image)
        Me.PB3.Image = CType(resources.GetObject("PB3.Image"), System.Drawing.Image)
        Me.PB3.Location = New System.Drawing.Point(0, 0)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(800, 424)
        Me.PB3.TabIndex = 34
        Me.PB3.TabStop = False
        '
        'PB4
        '
        Me.PB4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB4.BackgroundImage = CType(resources.GetObject("PB4.BackgroundImage"), System.Drawing.Image)
        Me.PB4.Location = New System.Drawing.Point(0, 424)
        Me.PB4.Name = "PB4"
        Me.PB4.Size = New System.Drawing.Size(800, 168)
        Me.PB4.TabIndex = 35
        Me.PB4.TabStop = False
        '
        'SyncData
        '
        Me.SyncData.Interval = 1000
        '
        'SyncAdmin
        '
        Me.SyncAdmin.Interval = 1000
        '
        't1
        '
        Me.t1.BackColor = System.Drawing.SystemColors.Control
        Me.t1.Controls.Add(Me.F5)
        Me.t1.Controls.Add(Me.H2)
        Me.t1.Controls.Add(Me.PictureBox30)
        Me.t1.Controls.Add(Me.clienttips)
        Me.t1.Controls.Add(Me.Label57)
        Me.t1.Controls.Add(Me.F4)
        Me.t1.Controls.Add(Me.rmGroup)
        Me.t1.Controls.Add(Me.PCInfoName)
        Me.t1.Controls.Add(Me.F1)
        Me.t1.Controls.Add(Me.F3)
        Me.t1.Controls.Add(Me.F2)
        Me.t1.Controls.Add(Me.Label11)
        Me.t1.Controls.Add(Me.Label8)
        Me.t1.Controls.Add(Me.Label7)
        Me.t1.Controls.Add(Me.PictureBox6)
        Me.t1.Controls.Add(Me.PictureBox2)
        Me.t1.Controls.Add(Me.AllClients)
        Me.t1.Controls.Add(Me.AllGroups)
        Me.t1.Controls.Add(Me.newgroup)
        Me.t1.Controls.Add(Me.PictureBox8)
        Me.t1.Controls.Add(Me.H1)
        Me.t1.Controls.Add(Me.PictureBox7)
        Me.t1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.ImageIndex = 2
        Me.t1.Location = New System.Drawing.Point(4, 24)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(893, 540)
        Me.t1.TabIndex = 0
        Me.t1.Text = "Network Clients  "
        '
        'F5
        '
        Me.F5.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.F5.Checked = True
        Me.F5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.F5.Image = CType(resources.GetObject("F5.Image"), System.Drawing.Image)
        Me.F5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F5.Location = New System.Drawing.Point(456, 183)
        Me.F5.Name = "F5"
        Me.F5.Size = New System.Drawing.Size(352, 16)
        Me.F5.TabIndex = 40
        Me.F5.Text = "Client Installed, does not meet licensing requirements"
        Me.F5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'H2
        '
        Me.H2.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.H2.Cursor = System.Windows.Forms.Cursors.Help
        Me.H2.Image = CType(resources.GetObject("H2.Image"), System.Drawing.Image)
        Me.H2.Location = New System.Drawing.Point(32, 208)
        Me.H2.Name = "H2"
        Me.H2.Size = New System.Drawing.Size(32, 32)
        Me.H2.TabIndex = 39
        Me.H2.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox30.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(72, 504)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox30.TabIndex = 37
        Me.PictureBox30.TabStop = False
        '
        'clienttips
        '
        Me.clienttips.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.clienttips.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.clienttips.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.clienttips.Location = New System.Drawing.Point(89, 505)
        Me.clienttips.Name = "clienttips"
        Me.clienttips.Size = New System.Drawing.Size(360, 16)
        Me.clienttips.TabIndex = 36
        Me.clienttips.TabStop = True
        Me.clienttips.Text = "Network Computers: Client Installation Methods/Tips"
        '
        'Label57
        '
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label57.Location = New System.Drawing.Point(613, 505)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(264, 16)
        Me.Label57.TabIndex = 35
        Me.Label57.Text = "Right click items above for options."
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'F4
        '
        Me.F4.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.F4.Image = CType(resources.GetObject("F4.Image"), System.Drawing.Image)
        Me.F4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F4.Location = New System.Drawing.Point(672, 167)
        Me.F4.Name = "F4"
        Me.F4.Size = New System.Drawing.Size(112, 16)
        Me.F4.TabIndex = 33
        Me.F4.Text = "Ignored PC."
        Me.F4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rmGroup
        '
        Me.rmGroup.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.rmGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.rmGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rmGroup.Image = CType(resources.GetObject("rmGroup.Image"), System.Drawing.Image)
        Me.rmGroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rmGroup.Location = New System.Drawing.Point(813, 4)
        Me.rmGroup.Name = "rmGroup"
        Me.rmGroup.Size = New System.Drawing.Size(72, 20)
        Me.rmGroup.TabIndex = 32
        Me.rmGroup.Text = "Delete"
        Me.rmGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PCInfoName
        '
        Me.PCInfoName.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PCInfoName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCInfoName.Location = New System.Drawing.Point(216, 184)
        Me.PCInfoName.Name = "PCInfoName"
        Me.PCInfoName.Size = New System.Drawing.Size(224, 16)
        Me.PCInfoName.TabIndex = 31
        '
        'F1
        '
        Me.F1.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.F1.Checked = True
        Me.F1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.F1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F1.ImageIndex = 4
        Me.F1.ImageList = Me.IconsLib2
        Me.F1.Location = New System.Drawing.Point(456, 151)
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(208, 16)
        Me.F1.TabIndex = 26
        Me.F1.Text = "Client Running, no problems."
        Me.F1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'F3
        '
        Me.F3.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.F3.Checked = True
        Me.F3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.F3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F3.ImageIndex = 5
        Me.F3.ImageList = Me.IconsLib2
        Me.F3.Location = New System.Drawing.Point(672, 151)
        Me.F3.Name = "F3"
        Me.F3.Size = New System.Drawing.Size(200, 16)
        Me.F3.TabIndex = 25
        Me.F3.Text = "PC Offline or Unresponsive."
        Me.F3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'F2
        '
        Me.F2.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.F2.Checked = True
        Me.F2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.F2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F2.ImageIndex = 3
        Me.F2.ImageList = Me.IconsLib2
        Me.F2.Location = New System.Drawing.Point(456, 167)
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(208, 16)
        Me.F2.TabIndex = 24
        Me.F2.Text = "PC Online, no client running."
        Me.F2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(368, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Display Filters"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Location = New System.Drawing.Point(80, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(304, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Network Groups"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(80, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 16)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Network Computers:"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(24, 152)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 19
        Me.PictureBox6.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'AllClients
        '
        Me.AllClients.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.AllClients.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.AllClients.FullRowSelect = True
        Me.AllClients.LargeImageList = Me.IconsLib2
        Me.AllClients.Location = New System.Drawing.Point(72, 200)
        Me.AllClients.MultiSelect = False
        Me.AllClients.Name = "AllClients"
        Me.AllClients.Size = New System.Drawing.Size(805, 302)
        Me.AllClients.SmallImageList = Me.IconsLib2
        Me.AllClients.StateImageList = Me.IconsLib2
        Me.AllClients.TabIndex = 13
        Me.AllClients.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Client PC Name"
        Me.ColumnHeader9.Width = 159
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Ip Address"
        Me.ColumnHeader10.Width = 169
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Infections"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Status"
        Me.ColumnHeader12.Width = 201
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Logged User"
        Me.ColumnHeader13.Width = 100
        '
        'AllGroups
        '
        Me.AllGroups.AllowDrop = True
        Me.AllGroups.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.AllGroups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader26})
        Me.AllGroups.FullRowSelect = True
        Me.AllGroups.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.AllGroups.LargeImageList = Me.IconsLib2
        Me.AllGroups.Location = New System.Drawing.Point(72, 24)
        Me.AllGroups.MultiSelect = False
        Me.AllGroups.Name = "AllGroups"
        Me.AllGroups.Size = New System.Drawing.Size(813, 112)
        Me.AllGroups.SmallImageList = Me.IconsLib2
        Me.AllGroups.TabIndex = 12
        Me.AllGroups.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Group Name"
        Me.ColumnHeader5.Width = 159
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Clients"
        Me.ColumnHeader6.Width = 70
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Group Policy Description"
        Me.ColumnHeader26.Width = 550
        '
        'newgroup
        '
        Me.newgroup.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.newgroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.newgroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.newgroup.Image = CType(resources.GetObject("newgroup.Image"), System.Drawing.Image)
        Me.newgroup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.newgroup.Location = New System.Drawing.Point(757, 4)
        Me.newgroup.Name = "newgroup"
        Me.newgroup.Size = New System.Drawing.Size(56, 20)
        Me.newgroup.TabIndex = 4
        Me.newgroup.Text = "New"
        Me.newgroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(188, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(16, 144)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(869, 382)
        Me.PictureBox8.TabIndex = 17
        Me.PictureBox8.TabStop = False
        '
        'H1
        '
        Me.H1.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.H1.Cursor = System.Windows.Forms.Cursors.Help
        Me.H1.Image = CType(resources.GetObject("H1.Image"), System.Drawing.Image)
        Me.H1.Location = New System.Drawing.Point(24, 72)
        Me.H1.Name = "H1"
        Me.H1.Size = New System.Drawing.Size(32, 32)
        Me.H1.TabIndex = 38
        Me.H1.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(893, 534)
        Me.PictureBox7.TabIndex = 16
        Me.PictureBox7.TabStop = False
        '
        't2
        '
        Me.t2.Controls.Add(Me.H3)
        Me.t2.Controls.Add(Me.Label39)
        Me.t2.Controls.Add(Me.Label40)
        Me.t2.Controls.Add(Me.Label38)
        Me.t2.Controls.Add(Me.Label37)
        Me.t2.Controls.Add(Me.Label6)
        Me.t2.Controls.Add(Me.Label5)
        Me.t2.Controls.Add(Me.ForceProbe)
        Me.t2.Controls.Add(Me.DelNetwork)
        Me.t2.Controls.Add(Me.Label25)
        Me.t2.Controls.Add(Me.Label24)
        Me.t2.Controls.Add(Me.Label18)
        Me.t2.Controls.Add(Me.SnapProbe)
        Me.t2.Controls.Add(Me.Label1)
        Me.t2.Controls.Add(Me.SaveNetOptions)
        Me.t2.Controls.Add(Me.NetProbe)
        Me.t2.Controls.Add(Me.Label16)
        Me.t2.Controls.Add(Me.PictureBox11)
        Me.t2.Controls.Add(Me.Label10)
        Me.t2.Controls.Add(Me.PictureBox10)
        Me.t2.Controls.Add(Me.AllNetworks)
        Me.t2.Controls.Add(Me.UpdateNetwork)
        Me.t2.Controls.Add(Me.AddRange)
        Me.t2.Controls.Add(Me.PictureBox23)
        Me.t2.Controls.Add(Me.PictureBox4)
        Me.t2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2.ImageIndex = 1
        Me.t2.Location = New System.Drawing.Point(4, 24)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(893, 540)
        Me.t2.TabIndex = 1
        Me.t2.Text = "Networks  "
        '
        'H3
        '
        Me.H3.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.H3.Cursor = System.Windows.Forms.Cursors.Help
        Me.H3.Image = CType(resources.GetObject("H3.Image"), System.Drawing.Image)
        Me.H3.Location = New System.Drawing.Point(24, 72)
        Me.H3.Name = "H3"
        Me.H3.Size = New System.Drawing.Size(32, 32)
        Me.H3.TabIndex = 44
        Me.H3.TabStop = False
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label39.Location = New System.Drawing.Point(429, 416)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(448, 72)
        Me.Label39.TabIndex = 43
        Me.Label39.Text = "  This option will allow you to manage how often the server will update a snap sh" & _
        "ot for a network computer.  The average snapshot will use 10-15Kb of bandwith.  " & _
        "Keeping this in mind, you can dramatically reduce network traffic or increase t" & _
        "raffic for more accurate real-time reporting."
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(429, 400)
        Me.Label40.Name = "Label40"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
