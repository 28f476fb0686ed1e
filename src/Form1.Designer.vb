Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditZipcodeTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorsaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DistrictEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.FCCULSLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookupQRZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GootleMapsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnitedStatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZipCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CityToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PostalCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.statusDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsFCC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsCDN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LayoutMain = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSolar = New System.Windows.Forms.GroupBox()
        Me.layoutSolar = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblSunRise = New System.Windows.Forms.Label()
        Me.lblSolarNoon = New System.Windows.Forms.Label()
        Me.lblSunset = New System.Windows.Forms.Label()
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.layoutSearchSelections = New System.Windows.Forms.TableLayoutPanel()
        Me.rbAmatuer = New System.Windows.Forms.RadioButton()
        Me.rbGMRS = New System.Windows.Forms.RadioButton()
        Me.edSearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboResults = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabUSA = New System.Windows.Forms.TabPage()
        Me.layoutUSA = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutUSA1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.edCallsign = New System.Windows.Forms.TextBox()
        Me.edPreviousCall = New System.Windows.Forms.TextBox()
        Me.edLicense = New System.Windows.Forms.TextBox()
        Me.edExpireDate = New System.Windows.Forms.TextBox()
        Me.layoutUSA2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblIssueDate = New System.Windows.Forms.Label()
        Me.edName = New System.Windows.Forms.TextBox()
        Me.edIssueDate = New System.Windows.Forms.TextBox()
        Me.layoutUSA3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.edAddress = New System.Windows.Forms.TextBox()
        Me.layoutUSA4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.edCity = New System.Windows.Forms.TextBox()
        Me.edCounty = New System.Windows.Forms.TextBox()
        Me.edState = New System.Windows.Forms.TextBox()
        Me.edPostal = New System.Windows.Forms.TextBox()
        Me.layoutUSA5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.edLatitude = New System.Windows.Forms.TextBox()
        Me.edLongitude = New System.Windows.Forms.TextBox()
        Me.edGrid = New System.Windows.Forms.TextBox()
        Me.LayoutUSA6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.edSunrise = New System.Windows.Forms.TextBox()
        Me.edSolarNoon = New System.Windows.Forms.TextBox()
        Me.edSunset = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblDistance = New System.Windows.Forms.Label()
        Me.lblOtherCall = New System.Windows.Forms.Label()
        Me.edAzimuth = New System.Windows.Forms.TextBox()
        Me.edDistance = New System.Windows.Forms.TextBox()
        Me.edOtherCall = New System.Windows.Forms.TextBox()
        Me.TabCDN = New System.Windows.Forms.TabPage()
        Me.layoutCDN = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutCDN1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cdnedCallsign = New System.Windows.Forms.TextBox()
        Me.cdnedFirstName = New System.Windows.Forms.TextBox()
        Me.cdnedSurname = New System.Windows.Forms.TextBox()
        Me.layoutCDN2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cdnedAddress = New System.Windows.Forms.TextBox()
        Me.cdnedCity = New System.Windows.Forms.TextBox()
        Me.layoutCDN3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cdnedProv = New System.Windows.Forms.TextBox()
        Me.cdnedPostal = New System.Windows.Forms.TextBox()
        Me.cdnedqual_a = New System.Windows.Forms.TextBox()
        Me.cdnedqual_b = New System.Windows.Forms.TextBox()
        Me.cdnedqual_c = New System.Windows.Forms.TextBox()
        Me.cdnedqual_d = New System.Windows.Forms.TextBox()
        Me.layoutCDN4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cdnedClubName = New System.Windows.Forms.TextBox()
        Me.cdnClubAddress = New System.Windows.Forms.TextBox()
        Me.layoutCDN5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cdnclubcity = New System.Windows.Forms.TextBox()
        Me.cdnclubprov = New System.Windows.Forms.TextBox()
        Me.cdnclubpostal = New System.Windows.Forms.TextBox()
        Me.layoutCDN6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cdnedLatitude = New System.Windows.Forms.TextBox()
        Me.cdnedLongitude = New System.Windows.Forms.TextBox()
        Me.cdnedGrid = New System.Windows.Forms.TextBox()
        Me.layoutCDN7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cdnedSunrise = New System.Windows.Forms.TextBox()
        Me.cdnedSolarNoon = New System.Windows.Forms.TextBox()
        Me.cdnedSunset = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblDistance_cdn = New System.Windows.Forms.Label()
        Me.cdnedAximuth = New System.Windows.Forms.TextBox()
        Me.cdnedDistance = New System.Windows.Forms.TextBox()
        Me.lblUpdate = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.LayoutMain.SuspendLayout()
        Me.grpSolar.SuspendLayout()
        Me.layoutSolar.SuspendLayout()
        Me.grpSearch.SuspendLayout()
        Me.layoutSearchSelections.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabUSA.SuspendLayout()
        Me.layoutUSA.SuspendLayout()
        Me.layoutUSA1.SuspendLayout()
        Me.layoutUSA2.SuspendLayout()
        Me.layoutUSA3.SuspendLayout()
        Me.layoutUSA4.SuspendLayout()
        Me.layoutUSA5.SuspendLayout()
        Me.LayoutUSA6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabCDN.SuspendLayout()
        Me.layoutCDN.SuspendLayout()
        Me.layoutCDN1.SuspendLayout()
        Me.layoutCDN2.SuspendLayout()
        Me.layoutCDN3.SuspendLayout()
        Me.layoutCDN4.SuspendLayout()
        Me.layoutCDN5.SuspendLayout()
        Me.layoutCDN6.SuspendLayout()
        Me.layoutCDN7.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.SearchToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(584, 31)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateDataToolStripMenuItem, Me.EditZipcodeTableToolStripMenuItem, Me.BatchProcessToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(46, 25)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'UpdateDataToolStripMenuItem
        '
        Me.UpdateDataToolStripMenuItem.Image = My.Resources.Resources.ksysguard
        Me.UpdateDataToolStripMenuItem.Name = "UpdateDataToolStripMenuItem"
        Me.UpdateDataToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.UpdateDataToolStripMenuItem.Text = "Update Data"
        '
        'EditZipcodeTableToolStripMenuItem
        '
        Me.EditZipcodeTableToolStripMenuItem.Image = My.Resources.Resources.edit_select_all
        Me.EditZipcodeTableToolStripMenuItem.Name = "EditZipcodeTableToolStripMenuItem"
        Me.EditZipcodeTableToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.EditZipcodeTableToolStripMenuItem.Text = "Edit Zipcode Table"
        '
        'BatchProcessToolStripMenuItem
        '
        Me.BatchProcessToolStripMenuItem.Enabled = False
        Me.BatchProcessToolStripMenuItem.Image = My.Resources.Resources.config_language
        Me.BatchProcessToolStripMenuItem.Name = "BatchProcessToolStripMenuItem"
        Me.BatchProcessToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.BatchProcessToolStripMenuItem.Text = "Batch Process"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(201, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.application_exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupToolStripMenuItem, Me.ColorsaToolStripMenuItem, Me.ToolStripMenuItem2, Me.DistrictEditorToolStripMenuItem, Me.ToolStripMenuItem3, Me.FCCULSLinkToolStripMenuItem, Me.LookupQRZToolStripMenuItem, Me.GootleMapsToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(77, 25)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Image = My.Resources.Resources.document_page_setup
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(205, 26)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'ColorsaToolStripMenuItem
        '
        Me.ColorsaToolStripMenuItem.Image = My.Resources.Resources.gnome_graphics
        Me.ColorsaToolStripMenuItem.Name = "ColorsaToolStripMenuItem"
        Me.ColorsaToolStripMenuItem.Size = New System.Drawing.Size(205, 26)
        Me.ColorsaToolStripMenuItem.Text = "Background Color"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(202, 6)
        '
        'DistrictEditorToolStripMenuItem
        '
        Me.DistrictEditorToolStripMenuItem.Image = My.Resources.Resources.package_settings
        Me.DistrictEditorToolStripMenuItem.Name = "DistrictEditorToolStripMenuItem"
        Me.DistrictEditorToolStripMenuItem.Size = New System.Drawing.Size(205, 26)
        Me.DistrictEditorToolStripMenuItem.Text = "District Editor"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(202, 6)
        '
        'FCCULSLinkToolStripMenuItem
        '
        Me.FCCULSLinkToolStripMenuItem.Image = My.Resources.Resources.ieframe_100_16x16_32
        Me.FCCULSLinkToolStripMenuItem.Name = "FCCULSLinkToolStripMenuItem"
        Me.FCCULSLinkToolStripMenuItem.Size = New System.Drawing.Size(205, 26)
        Me.FCCULSLinkToolStripMenuItem.Text = "FCC ULS Link"
        '
        'LookupQRZToolStripMenuItem
        '
        Me.LookupQRZToolStripMenuItem.Image = My.Resources.Resources.ieframe_31064_16x16_32
        Me.LookupQRZToolStripMenuItem.Name = "LookupQRZToolStripMenuItem"
        Me.LookupQRZToolStripMenuItem.Size = New System.Drawing.Size(205, 26)
        Me.LookupQRZToolStripMenuItem.Text = "Lookup QRZ"
        '
        'GootleMapsToolStripMenuItem
        '
        Me.GootleMapsToolStripMenuItem.Image = My.Resources.Resources.google_maps
        Me.GootleMapsToolStripMenuItem.Name = "GootleMapsToolStripMenuItem"
        Me.GootleMapsToolStripMenuItem.Size = New System.Drawing.Size(205, 26)
        Me.GootleMapsToolStripMenuItem.Text = "Google Maps"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnitedStatesToolStripMenuItem, Me.CanadaToolStripMenuItem})
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(69, 25)
        Me.SearchToolStripMenuItem.Text = "Search"
        '
        'UnitedStatesToolStripMenuItem
        '
        Me.UnitedStatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZipCodeToolStripMenuItem, Me.NameToolStripMenuItem, Me.CountyToolStripMenuItem, Me.CityToolStripMenuItem, Me.DatesToolStripMenuItem})
        Me.UnitedStatesToolStripMenuItem.Name = "UnitedStatesToolStripMenuItem"
        Me.UnitedStatesToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.UnitedStatesToolStripMenuItem.Text = "United States"
        '
        'ZipCodeToolStripMenuItem
        '
        Me.ZipCodeToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_blue
        Me.ZipCodeToolStripMenuItem.Name = "ZipCodeToolStripMenuItem"
        Me.ZipCodeToolStripMenuItem.Size = New System.Drawing.Size(154, 26)
        Me.ZipCodeToolStripMenuItem.Text = "Zip Code"
        '
        'NameToolStripMenuItem
        '
        Me.NameToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_brown
        Me.NameToolStripMenuItem.Name = "NameToolStripMenuItem"
        Me.NameToolStripMenuItem.Size = New System.Drawing.Size(154, 26)
        Me.NameToolStripMenuItem.Text = "Last Name"
        '
        'CountyToolStripMenuItem
        '
        Me.CountyToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_green
        Me.CountyToolStripMenuItem.Name = "CountyToolStripMenuItem"
        Me.CountyToolStripMenuItem.Size = New System.Drawing.Size(154, 26)
        Me.CountyToolStripMenuItem.Text = "County"
        '
        'CityToolStripMenuItem
        '
        Me.CityToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_grey
        Me.CityToolStripMenuItem.Name = "CityToolStripMenuItem"
        Me.CityToolStripMenuItem.Size = New System.Drawing.Size(154, 26)
        Me.CityToolStripMenuItem.Text = "City"
        '
        'DatesToolStripMenuItem
        '
        Me.DatesToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_orange
        Me.DatesToolStripMenuItem.Name = "DatesToolStripMenuItem"
        Me.DatesToolStripMenuItem.Size = New System.Drawing.Size(154, 26)
        Me.DatesToolStripMenuItem.Text = "Dates"
        '
        'CanadaToolStripMenuItem
        '
        Me.CanadaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LastNameToolStripMenuItem, Me.CityToolStripMenuItem1, Me.PostalCodeToolStripMenuItem})
        Me.CanadaToolStripMenuItem.Name = "CanadaToolStripMenuItem"
        Me.CanadaToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.CanadaToolStripMenuItem.Text = "Canada"
        '
        'LastNameToolStripMenuItem
        '
        Me.LastNameToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_red
        Me.LastNameToolStripMenuItem.Name = "LastNameToolStripMenuItem"
        Me.LastNameToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.LastNameToolStripMenuItem.Text = "Last Name"
        '
        'CityToolStripMenuItem1
        '
        Me.CityToolStripMenuItem1.Image = My.Resources.Resources.emblem_colors_violet1
        Me.CityToolStripMenuItem1.Name = "CityToolStripMenuItem1"
        Me.CityToolStripMenuItem1.Size = New System.Drawing.Size(161, 26)
        Me.CityToolStripMenuItem1.Text = "City"
        '
        'PostalCodeToolStripMenuItem
        '
        Me.PostalCodeToolStripMenuItem.Image = My.Resources.Resources.emblem_colors_white
        Me.PostalCodeToolStripMenuItem.Name = "PostalCodeToolStripMenuItem"
        Me.PostalCodeToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.PostalCodeToolStripMenuItem.Text = "Postal Code"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(54, 25)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.gtk_about
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(122, 26)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusDate, Me.statusTime, Me.tsFCC, Me.tsCDN})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 731)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 21, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(584, 30)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'statusDate
        '
        Me.statusDate.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statusDate.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.statusDate.Name = "statusDate"
        Me.statusDate.Size = New System.Drawing.Size(18, 25)
        Me.statusDate.Text = " "
        '
        'statusTime
        '
        Me.statusTime.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statusTime.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.statusTime.Name = "statusTime"
        Me.statusTime.Size = New System.Drawing.Size(18, 25)
        Me.statusTime.Text = " "
        '
        'tsFCC
        '
        Me.tsFCC.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsFCC.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.tsFCC.Name = "tsFCC"
        Me.tsFCC.Size = New System.Drawing.Size(45, 25)
        Me.tsFCC.Text = "FCC:"
        '
        'tsCDN
        '
        Me.tsCDN.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsCDN.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.tsCDN.Name = "tsCDN"
        Me.tsCDN.Size = New System.Drawing.Size(50, 25)
        Me.tsCDN.Text = "CDN:"
        '
        'LayoutMain
        '
        Me.LayoutMain.ColumnCount = 1
        Me.LayoutMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutMain.Controls.Add(Me.grpSolar, 0, 0)
        Me.LayoutMain.Controls.Add(Me.grpSearch, 0, 2)
        Me.LayoutMain.Controls.Add(Me.TabControl1, 0, 3)
        Me.LayoutMain.Controls.Add(Me.lblUpdate, 0, 1)
        Me.LayoutMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutMain.Location = New System.Drawing.Point(0, 31)
        Me.LayoutMain.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LayoutMain.Name = "LayoutMain"
        Me.LayoutMain.RowCount = 4
        Me.LayoutMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutMain.Size = New System.Drawing.Size(584, 700)
        Me.LayoutMain.TabIndex = 2
        '
        'grpSolar
        '
        Me.grpSolar.AutoSize = True
        Me.grpSolar.Controls.Add(Me.layoutSolar)
        Me.grpSolar.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSolar.Location = New System.Drawing.Point(4, 5)
        Me.grpSolar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSolar.Name = "grpSolar"
        Me.grpSolar.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSolar.Size = New System.Drawing.Size(576, 82)
        Me.grpSolar.TabIndex = 0
        Me.grpSolar.TabStop = False
        Me.grpSolar.Text = "Local Solar Data"
        '
        'layoutSolar
        '
        Me.layoutSolar.ColumnCount = 3
        Me.layoutSolar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutSolar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutSolar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutSolar.Controls.Add(Me.Label1, 0, 0)
        Me.layoutSolar.Controls.Add(Me.Label2, 1, 0)
        Me.layoutSolar.Controls.Add(Me.Label3, 2, 0)
        Me.layoutSolar.Controls.Add(Me.lblSunRise, 0, 1)
        Me.layoutSolar.Controls.Add(Me.lblSolarNoon, 1, 1)
        Me.layoutSolar.Controls.Add(Me.lblSunset, 2, 1)
        Me.layoutSolar.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutSolar.Location = New System.Drawing.Point(4, 27)
        Me.layoutSolar.Name = "layoutSolar"
        Me.layoutSolar.RowCount = 2
        Me.layoutSolar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSolar.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSolar.Size = New System.Drawing.Size(568, 50)
        Me.layoutSolar.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sunrise"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(192, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 21)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Solar Noon"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(381, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Sunset"
        '
        'lblSunRise
        '
        Me.lblSunRise.AutoSize = True
        Me.lblSunRise.Location = New System.Drawing.Point(3, 30)
        Me.lblSunRise.Margin = New System.Windows.Forms.Padding(3)
        Me.lblSunRise.Name = "lblSunRise"
        Me.lblSunRise.Size = New System.Drawing.Size(14, 17)
        Me.lblSunRise.TabIndex = 3
        Me.lblSunRise.Text = " "
        '
        'lblSolarNoon
        '
        Me.lblSolarNoon.AutoSize = True
        Me.lblSolarNoon.Location = New System.Drawing.Point(192, 30)
        Me.lblSolarNoon.Margin = New System.Windows.Forms.Padding(3)
        Me.lblSolarNoon.Name = "lblSolarNoon"
        Me.lblSolarNoon.Size = New System.Drawing.Size(14, 17)
        Me.lblSolarNoon.TabIndex = 4
        Me.lblSolarNoon.Text = " "
        '
        'lblSunset
        '
        Me.lblSunset.AutoSize = True
        Me.lblSunset.Location = New System.Drawing.Point(381, 30)
        Me.lblSunset.Margin = New System.Windows.Forms.Padding(3)
        Me.lblSunset.Name = "lblSunset"
        Me.lblSunset.Size = New System.Drawing.Size(14, 17)
        Me.lblSunset.TabIndex = 5
        Me.lblSunset.Text = " "
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.layoutSearchSelections)
        Me.grpSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSearch.Location = New System.Drawing.Point(3, 135)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(578, 100)
        Me.grpSearch.TabIndex = 1
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "Search Selections"
        '
        'layoutSearchSelections
        '
        Me.layoutSearchSelections.AutoSize = True
        Me.layoutSearchSelections.ColumnCount = 4
        Me.layoutSearchSelections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutSearchSelections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutSearchSelections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutSearchSelections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutSearchSelections.Controls.Add(Me.rbAmatuer, 0, 0)
        Me.layoutSearchSelections.Controls.Add(Me.rbGMRS, 0, 1)
        Me.layoutSearchSelections.Controls.Add(Me.edSearch, 1, 1)
        Me.layoutSearchSelections.Controls.Add(Me.btnSearch, 2, 1)
        Me.layoutSearchSelections.Controls.Add(Me.cboResults, 3, 1)
        Me.layoutSearchSelections.Controls.Add(Me.Label4, 1, 0)
        Me.layoutSearchSelections.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutSearchSelections.Location = New System.Drawing.Point(3, 25)
        Me.layoutSearchSelections.Name = "layoutSearchSelections"
        Me.layoutSearchSelections.RowCount = 2
        Me.layoutSearchSelections.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutSearchSelections.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSearchSelections.Size = New System.Drawing.Size(572, 68)
        Me.layoutSearchSelections.TabIndex = 0
        '
        'rbAmatuer
        '
        Me.rbAmatuer.AutoSize = True
        Me.rbAmatuer.Checked = True
        Me.rbAmatuer.Location = New System.Drawing.Point(3, 3)
        Me.rbAmatuer.Name = "rbAmatuer"
        Me.rbAmatuer.Size = New System.Drawing.Size(88, 25)
        Me.rbAmatuer.TabIndex = 0
        Me.rbAmatuer.TabStop = True
        Me.rbAmatuer.Text = "Amateur"
        Me.rbAmatuer.UseVisualStyleBackColor = True
        '
        'rbGMRS
        '
        Me.rbGMRS.AutoSize = True
        Me.rbGMRS.Location = New System.Drawing.Point(3, 34)
        Me.rbGMRS.Name = "rbGMRS"
        Me.rbGMRS.Size = New System.Drawing.Size(72, 25)
        Me.rbGMRS.TabIndex = 1
        Me.rbGMRS.Text = "GMRS"
        Me.rbGMRS.UseVisualStyleBackColor = True
        '
        'edSearch
        '
        Me.edSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.edSearch.Location = New System.Drawing.Point(97, 34)
        Me.edSearch.Name = "edSearch"
        Me.edSearch.Size = New System.Drawing.Size(123, 29)
        Me.edSearch.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSearch.AutoSize = True
        Me.btnSearch.Location = New System.Drawing.Point(226, 34)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 31)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboResults
        '
        Me.cboResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboResults.FormattingEnabled = True
        Me.cboResults.Location = New System.Drawing.Point(307, 34)
        Me.cboResults.Name = "cboResults"
        Me.cboResults.Size = New System.Drawing.Size(262, 29)
        Me.cboResults.TabIndex = 4
        Me.cboResults.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.layoutSearchSelections.SetColumnSpan(Me.Label4, 3)
        Me.Label4.Location = New System.Drawing.Point(97, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(398, 21)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Callsign  Wildcard characters * = all, ? = single character"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabUSA)
        Me.TabControl1.Controls.Add(Me.TabCDN)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 241)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(578, 456)
        Me.TabControl1.TabIndex = 2
        '
        'TabUSA
        '
        Me.TabUSA.BackColor = System.Drawing.SystemColors.Control
        Me.TabUSA.Controls.Add(Me.layoutUSA)
        Me.TabUSA.Location = New System.Drawing.Point(4, 30)
        Me.TabUSA.Name = "TabUSA"
        Me.TabUSA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabUSA.Size = New System.Drawing.Size(570, 422)
        Me.TabUSA.TabIndex = 0
        Me.TabUSA.Text = "USA Results"
        '
        'layoutUSA
        '
        Me.layoutUSA.AutoSize = True
        Me.layoutUSA.ColumnCount = 1
        Me.layoutUSA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA.Controls.Add(Me.layoutUSA1, 0, 0)
        Me.layoutUSA.Controls.Add(Me.layoutUSA2, 0, 1)
        Me.layoutUSA.Controls.Add(Me.layoutUSA3, 0, 2)
        Me.layoutUSA.Controls.Add(Me.layoutUSA4, 0, 3)
        Me.layoutUSA.Controls.Add(Me.layoutUSA5, 0, 4)
        Me.layoutUSA.Controls.Add(Me.LayoutUSA6, 0, 5)
        Me.layoutUSA.Controls.Add(Me.TableLayoutPanel1, 0, 6)
        Me.layoutUSA.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutUSA.Location = New System.Drawing.Point(3, 3)
        Me.layoutUSA.Name = "layoutUSA"
        Me.layoutUSA.RowCount = 7
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA.Size = New System.Drawing.Size(564, 420)
        Me.layoutUSA.TabIndex = 0
        '
        'layoutUSA1
        '
        Me.layoutUSA1.AutoSize = True
        Me.layoutUSA1.ColumnCount = 4
        Me.layoutUSA1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutUSA1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutUSA1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutUSA1.Controls.Add(Me.Label5, 0, 0)
        Me.layoutUSA1.Controls.Add(Me.Label6, 1, 0)
        Me.layoutUSA1.Controls.Add(Me.Label7, 2, 0)
        Me.layoutUSA1.Controls.Add(Me.Label8, 3, 0)
        Me.layoutUSA1.Controls.Add(Me.edCallsign, 0, 1)
        Me.layoutUSA1.Controls.Add(Me.edPreviousCall, 1, 1)
        Me.layoutUSA1.Controls.Add(Me.edLicense, 2, 1)
        Me.layoutUSA1.Controls.Add(Me.edExpireDate, 3, 1)
        Me.layoutUSA1.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutUSA1.Location = New System.Drawing.Point(1, 1)
        Me.layoutUSA1.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutUSA1.Name = "layoutUSA1"
        Me.layoutUSA1.RowCount = 2
        Me.layoutUSA1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA1.Size = New System.Drawing.Size(562, 56)
        Me.layoutUSA1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 21)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Callsign"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(109, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 21)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Previous Callsign"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(316, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 21)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "License Class"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(430, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 21)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Expiration Date"
        '
        'edCallsign
        '
        Me.edCallsign.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCallsign.Location = New System.Drawing.Point(3, 24)
        Me.edCallsign.Name = "edCallsign"
        Me.edCallsign.Size = New System.Drawing.Size(100, 29)
        Me.edCallsign.TabIndex = 4
        '
        'edPreviousCall
        '
        Me.edPreviousCall.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPreviousCall.Location = New System.Drawing.Point(109, 24)
        Me.edPreviousCall.Name = "edPreviousCall"
        Me.edPreviousCall.Size = New System.Drawing.Size(201, 29)
        Me.edPreviousCall.TabIndex = 5
        '
        'edLicense
        '
        Me.edLicense.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edLicense.Location = New System.Drawing.Point(316, 24)
        Me.edLicense.Name = "edLicense"
        Me.edLicense.Size = New System.Drawing.Size(108, 29)
        Me.edLicense.TabIndex = 6
        '
        'edExpireDate
        '
        Me.edExpireDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edExpireDate.Location = New System.Drawing.Point(430, 24)
        Me.edExpireDate.Name = "edExpireDate"
        Me.edExpireDate.Size = New System.Drawing.Size(129, 29)
        Me.edExpireDate.TabIndex = 7
        '
        'layoutUSA2
        '
        Me.layoutUSA2.AutoSize = True
        Me.layoutUSA2.ColumnCount = 2
        Me.layoutUSA2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.layoutUSA2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.layoutUSA2.Controls.Add(Me.Label9, 0, 0)
        Me.layoutUSA2.Controls.Add(Me.lblIssueDate, 1, 0)
        Me.layoutUSA2.Controls.Add(Me.edName, 0, 1)
        Me.layoutUSA2.Controls.Add(Me.edIssueDate, 1, 1)
        Me.layoutUSA2.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutUSA2.Location = New System.Drawing.Point(1, 59)
        Me.layoutUSA2.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutUSA2.Name = "layoutUSA2"
        Me.layoutUSA2.RowCount = 2
        Me.layoutUSA2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA2.Size = New System.Drawing.Size(562, 56)
        Me.layoutUSA2.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 21)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Entity Name"
        '
        'lblIssueDate
        '
        Me.lblIssueDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblIssueDate.AutoSize = True
        Me.lblIssueDate.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIssueDate.Location = New System.Drawing.Point(424, 0)
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Size = New System.Drawing.Size(88, 21)
        Me.lblIssueDate.TabIndex = 1
        Me.lblIssueDate.Text = "Issue Date"
        '
        'edName
        '
        Me.edName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edName.Location = New System.Drawing.Point(3, 24)
        Me.edName.Name = "edName"
        Me.edName.Size = New System.Drawing.Size(415, 29)
        Me.edName.TabIndex = 2
        '
        'edIssueDate
        '
        Me.edIssueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edIssueDate.Location = New System.Drawing.Point(424, 24)
        Me.edIssueDate.Name = "edIssueDate"
        Me.edIssueDate.Size = New System.Drawing.Size(135, 29)
        Me.edIssueDate.TabIndex = 3
        '
        'layoutUSA3
        '
        Me.layoutUSA3.AutoSize = True
        Me.layoutUSA3.ColumnCount = 1
        Me.layoutUSA3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.layoutUSA3.Controls.Add(Me.Label11, 0, 0)
        Me.layoutUSA3.Controls.Add(Me.edAddress, 0, 1)
        Me.layoutUSA3.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutUSA3.Location = New System.Drawing.Point(1, 117)
        Me.layoutUSA3.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutUSA3.Name = "layoutUSA3"
        Me.layoutUSA3.RowCount = 2
        Me.layoutUSA3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutUSA3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutUSA3.Size = New System.Drawing.Size(562, 70)
        Me.layoutUSA3.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 21)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Mailing Address"
        '
        'edAddress
        '
        Me.edAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAddress.Location = New System.Drawing.Point(3, 38)
        Me.edAddress.Name = "edAddress"
        Me.edAddress.Size = New System.Drawing.Size(556, 29)
        Me.edAddress.TabIndex = 1
        '
        'layoutUSA4
        '
        Me.layoutUSA4.AutoSize = True
        Me.layoutUSA4.ColumnCount = 4
        Me.layoutUSA4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.layoutUSA4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.layoutUSA4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.layoutUSA4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.layoutUSA4.Controls.Add(Me.Label12, 0, 0)
        Me.layoutUSA4.Controls.Add(Me.Label13, 1, 0)
        Me.layoutUSA4.Controls.Add(Me.Label14, 2, 0)
        Me.layoutUSA4.Controls.Add(Me.Label15, 3, 0)
        Me.layoutUSA4.Controls.Add(Me.edCity, 0, 1)
        Me.layoutUSA4.Controls.Add(Me.edCounty, 1, 1)
        Me.layoutUSA4.Controls.Add(Me.edState, 2, 1)
        Me.layoutUSA4.Controls.Add(Me.edPostal, 3, 1)
        Me.layoutUSA4.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutUSA4.Location = New System.Drawing.Point(1, 189)
        Me.layoutUSA4.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutUSA4.Name = "layoutUSA4"
        Me.layoutUSA4.RowCount = 2
        Me.layoutUSA4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA4.Size = New System.Drawing.Size(562, 56)
        Me.layoutUSA4.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 21)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "City"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(143, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 21)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "County"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(283, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 21)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "State"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(423, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 21)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Zipcode"
        '
        'edCity
        '
        Me.edCity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCity.Location = New System.Drawing.Point(3, 24)
        Me.edCity.Name = "edCity"
        Me.edCity.Size = New System.Drawing.Size(134, 29)
        Me.edCity.TabIndex = 4
        '
        'edCounty
        '
        Me.edCounty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCounty.Location = New System.Drawing.Point(143, 24)
        Me.edCounty.Name = "edCounty"
        Me.edCounty.Size = New System.Drawing.Size(134, 29)
        Me.edCounty.TabIndex = 5
        '
        'edState
        '
        Me.edState.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edState.Location = New System.Drawing.Point(283, 24)
        Me.edState.Name = "edState"
        Me.edState.Size = New System.Drawing.Size(134, 29)
        Me.edState.TabIndex = 6
        '
        'edPostal
        '
        Me.edPostal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPostal.Location = New System.Drawing.Point(423, 24)
        Me.edPostal.Name = "edPostal"
        Me.edPostal.Size = New System.Drawing.Size(136, 29)
        Me.edPostal.TabIndex = 7
        '
        'layoutUSA5
        '
        Me.layoutUSA5.AutoSize = True
        Me.layoutUSA5.ColumnCount = 3
        Me.layoutUSA5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.layoutUSA5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.layoutUSA5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.layoutUSA5.Controls.Add(Me.Label16, 0, 0)
        Me.layoutUSA5.Controls.Add(Me.Label17, 1, 0)
        Me.layoutUSA5.Controls.Add(Me.Label18, 2, 0)
        Me.layoutUSA5.Controls.Add(Me.edLatitude, 0, 1)
        Me.layoutUSA5.Controls.Add(Me.edLongitude, 1, 1)
        Me.layoutUSA5.Controls.Add(Me.edGrid, 2, 1)
        Me.layoutUSA5.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutUSA5.Location = New System.Drawing.Point(1, 247)
        Me.layoutUSA5.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutUSA5.Name = "layoutUSA5"
        Me.layoutUSA5.RowCount = 2
        Me.layoutUSA5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutUSA5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutUSA5.Size = New System.Drawing.Size(562, 56)
        Me.layoutUSA5.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 21)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Latitude"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(227, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 21)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Longitude"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(451, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 21)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Grid Square"
        '
        'edLatitude
        '
        Me.edLatitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edLatitude.Location = New System.Drawing.Point(3, 24)
        Me.edLatitude.Name = "edLatitude"
        Me.edLatitude.Size = New System.Drawing.Size(218, 29)
        Me.edLatitude.TabIndex = 3
        '
        'edLongitude
        '
        Me.edLongitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edLongitude.Location = New System.Drawing.Point(227, 24)
        Me.edLongitude.Name = "edLongitude"
        Me.edLongitude.Size = New System.Drawing.Size(218, 29)
        Me.edLongitude.TabIndex = 4
        '
        'edGrid
        '
        Me.edGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edGrid.Location = New System.Drawing.Point(451, 24)
        Me.edGrid.Name = "edGrid"
        Me.edGrid.Size = New System.Drawing.Size(108, 29)
        Me.edGrid.TabIndex = 5
        '
        'LayoutUSA6
        '
        Me.LayoutUSA6.AutoSize = True
        Me.LayoutUSA6.ColumnCount = 3
        Me.LayoutUSA6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.LayoutUSA6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.LayoutUSA6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.LayoutUSA6.Controls.Add(Me.Label19, 0, 0)
        Me.LayoutUSA6.Controls.Add(Me.Label20, 1, 0)
        Me.LayoutUSA6.Controls.Add(Me.Label21, 2, 0)
        Me.LayoutUSA6.Controls.Add(Me.edSunrise, 0, 1)
        Me.LayoutUSA6.Controls.Add(Me.edSolarNoon, 1, 1)
        Me.LayoutUSA6.Controls.Add(Me.edSunset, 2, 1)
        Me.LayoutUSA6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutUSA6.Location = New System.Drawing.Point(1, 305)
        Me.LayoutUSA6.Margin = New System.Windows.Forms.Padding(1)
        Me.LayoutUSA6.Name = "LayoutUSA6"
        Me.LayoutUSA6.RowCount = 2
        Me.LayoutUSA6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutUSA6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutUSA6.Size = New System.Drawing.Size(562, 56)
        Me.LayoutUSA6.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 21)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Sunrise"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(190, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 21)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Solar Noon"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(377, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 21)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Sunset"
        '
        'edSunrise
        '
        Me.edSunrise.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSunrise.Location = New System.Drawing.Point(3, 24)
        Me.edSunrise.Name = "edSunrise"
        Me.edSunrise.Size = New System.Drawing.Size(181, 29)
        Me.edSunrise.TabIndex = 3
        '
        'edSolarNoon
        '
        Me.edSolarNoon.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSolarNoon.Location = New System.Drawing.Point(190, 24)
        Me.edSolarNoon.Name = "edSolarNoon"
        Me.edSolarNoon.Size = New System.Drawing.Size(181, 29)
        Me.edSolarNoon.TabIndex = 4
        '
        'edSunset
        '
        Me.edSunset.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSunset.Location = New System.Drawing.Point(377, 24)
        Me.edSunset.Name = "edSunset"
        Me.edSunset.Size = New System.Drawing.Size(182, 29)
        Me.edSunset.TabIndex = 5
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDistance, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOtherCall, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.edAzimuth, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.edDistance, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.edOtherCall, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 363)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(562, 56)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(75, 21)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Azimuth"
        '
        'lblDistance
        '
        Me.lblDistance.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDistance.AutoSize = True
        Me.lblDistance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistance.Location = New System.Drawing.Point(143, 0)
        Me.lblDistance.Name = "lblDistance"
        Me.lblDistance.Size = New System.Drawing.Size(116, 21)
        Me.lblDistance.TabIndex = 1
        Me.lblDistance.Text = "Distance (SM)"
        '
        'lblOtherCall
        '
        Me.lblOtherCall.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblOtherCall.AutoSize = True
        Me.lblOtherCall.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherCall.Location = New System.Drawing.Point(423, 0)
        Me.lblOtherCall.Name = "lblOtherCall"
        Me.lblOtherCall.Size = New System.Drawing.Size(86, 21)
        Me.lblOtherCall.TabIndex = 2
        Me.lblOtherCall.Text = "Other Call"
        Me.lblOtherCall.Visible = False
        '
        'edAzimuth
        '
        Me.edAzimuth.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edAzimuth.Location = New System.Drawing.Point(3, 24)
        Me.edAzimuth.Name = "edAzimuth"
        Me.edAzimuth.Size = New System.Drawing.Size(134, 29)
        Me.edAzimuth.TabIndex = 3
        '
        'edDistance
        '
        Me.edDistance.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDistance.Location = New System.Drawing.Point(143, 24)
        Me.edDistance.Name = "edDistance"
        Me.edDistance.Size = New System.Drawing.Size(134, 29)
        Me.edDistance.TabIndex = 4
        '
        'edOtherCall
        '
        Me.edOtherCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edOtherCall.Location = New System.Drawing.Point(423, 24)
        Me.edOtherCall.Name = "edOtherCall"
        Me.edOtherCall.Size = New System.Drawing.Size(136, 29)
        Me.edOtherCall.TabIndex = 5
        Me.edOtherCall.Visible = False
        '
        'TabCDN
        '
        Me.TabCDN.BackColor = System.Drawing.SystemColors.Control
        Me.TabCDN.Controls.Add(Me.layoutCDN)
        Me.TabCDN.Location = New System.Drawing.Point(4, 30)
        Me.TabCDN.Name = "TabCDN"
        Me.TabCDN.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCDN.Size = New System.Drawing.Size(570, 431)
        Me.TabCDN.TabIndex = 1
        Me.TabCDN.Text = "CDN Results"
        '
        'layoutCDN
        '
        Me.layoutCDN.AutoSize = True
        Me.layoutCDN.ColumnCount = 1
        Me.layoutCDN.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN.Controls.Add(Me.layoutCDN1, 0, 0)
        Me.layoutCDN.Controls.Add(Me.layoutCDN2, 0, 1)
        Me.layoutCDN.Controls.Add(Me.layoutCDN3, 0, 2)
        Me.layoutCDN.Controls.Add(Me.layoutCDN4, 0, 3)
        Me.layoutCDN.Controls.Add(Me.layoutCDN5, 0, 4)
        Me.layoutCDN.Controls.Add(Me.layoutCDN6, 0, 5)
        Me.layoutCDN.Controls.Add(Me.layoutCDN7, 0, 6)
        Me.layoutCDN.Controls.Add(Me.TableLayoutPanel2, 0, 7)
        Me.layoutCDN.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN.Location = New System.Drawing.Point(3, 3)
        Me.layoutCDN.Name = "layoutCDN"
        Me.layoutCDN.RowCount = 8
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN.Size = New System.Drawing.Size(564, 457)
        Me.layoutCDN.TabIndex = 0
        '
        'layoutCDN1
        '
        Me.layoutCDN1.AutoSize = True
        Me.layoutCDN1.ColumnCount = 3
        Me.layoutCDN1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.layoutCDN1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.layoutCDN1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.layoutCDN1.Controls.Add(Me.Label22, 0, 0)
        Me.layoutCDN1.Controls.Add(Me.Label23, 1, 0)
        Me.layoutCDN1.Controls.Add(Me.Label24, 2, 0)
        Me.layoutCDN1.Controls.Add(Me.cdnedCallsign, 0, 1)
        Me.layoutCDN1.Controls.Add(Me.cdnedFirstName, 1, 1)
        Me.layoutCDN1.Controls.Add(Me.cdnedSurname, 2, 1)
        Me.layoutCDN1.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN1.Location = New System.Drawing.Point(1, 1)
        Me.layoutCDN1.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN1.Name = "layoutCDN1"
        Me.layoutCDN1.RowCount = 2
        Me.layoutCDN1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN1.Size = New System.Drawing.Size(562, 56)
        Me.layoutCDN1.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 21)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Callsign"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(143, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(92, 21)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "First Name"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(339, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 21)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "LastName"
        '
        'cdnedCallsign
        '
        Me.cdnedCallsign.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedCallsign.Location = New System.Drawing.Point(3, 24)
        Me.cdnedCallsign.Name = "cdnedCallsign"
        Me.cdnedCallsign.Size = New System.Drawing.Size(134, 29)
        Me.cdnedCallsign.TabIndex = 3
        '
        'cdnedFirstName
        '
        Me.cdnedFirstName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedFirstName.Location = New System.Drawing.Point(143, 24)
        Me.cdnedFirstName.Name = "cdnedFirstName"
        Me.cdnedFirstName.Size = New System.Drawing.Size(190, 29)
        Me.cdnedFirstName.TabIndex = 4
        '
        'cdnedSurname
        '
        Me.cdnedSurname.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedSurname.Location = New System.Drawing.Point(339, 24)
        Me.cdnedSurname.Name = "cdnedSurname"
        Me.cdnedSurname.Size = New System.Drawing.Size(220, 29)
        Me.cdnedSurname.TabIndex = 5
        '
        'layoutCDN2
        '
        Me.layoutCDN2.AutoSize = True
        Me.layoutCDN2.ColumnCount = 2
        Me.layoutCDN2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.layoutCDN2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.layoutCDN2.Controls.Add(Me.Label25, 0, 0)
        Me.layoutCDN2.Controls.Add(Me.Label26, 1, 0)
        Me.layoutCDN2.Controls.Add(Me.cdnedAddress, 0, 1)
        Me.layoutCDN2.Controls.Add(Me.cdnedCity, 1, 1)
        Me.layoutCDN2.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN2.Location = New System.Drawing.Point(1, 59)
        Me.layoutCDN2.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN2.Name = "layoutCDN2"
        Me.layoutCDN2.RowCount = 2
        Me.layoutCDN2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN2.Size = New System.Drawing.Size(562, 56)
        Me.layoutCDN2.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 21)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Address Line"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(340, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 21)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "City"
        '
        'cdnedAddress
        '
        Me.cdnedAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedAddress.Location = New System.Drawing.Point(3, 24)
        Me.cdnedAddress.Name = "cdnedAddress"
        Me.cdnedAddress.Size = New System.Drawing.Size(331, 29)
        Me.cdnedAddress.TabIndex = 2
        '
        'cdnedCity
        '
        Me.cdnedCity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedCity.Location = New System.Drawing.Point(340, 24)
        Me.cdnedCity.Name = "cdnedCity"
        Me.cdnedCity.Size = New System.Drawing.Size(219, 29)
        Me.cdnedCity.TabIndex = 3
        '
        'layoutCDN3
        '
        Me.layoutCDN3.AutoSize = True
        Me.layoutCDN3.ColumnCount = 6
        Me.layoutCDN3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutCDN3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutCDN3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutCDN3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutCDN3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutCDN3.Controls.Add(Me.Label27, 0, 0)
        Me.layoutCDN3.Controls.Add(Me.Label28, 1, 0)
        Me.layoutCDN3.Controls.Add(Me.Label29, 2, 0)
        Me.layoutCDN3.Controls.Add(Me.Label30, 3, 0)
        Me.layoutCDN3.Controls.Add(Me.Label31, 4, 0)
        Me.layoutCDN3.Controls.Add(Me.Label32, 5, 0)
        Me.layoutCDN3.Controls.Add(Me.cdnedProv, 0, 1)
        Me.layoutCDN3.Controls.Add(Me.cdnedPostal, 1, 1)
        Me.layoutCDN3.Controls.Add(Me.cdnedqual_a, 2, 1)
        Me.layoutCDN3.Controls.Add(Me.cdnedqual_b, 3, 1)
        Me.layoutCDN3.Controls.Add(Me.cdnedqual_c, 4, 1)
        Me.layoutCDN3.Controls.Add(Me.cdnedqual_d, 5, 1)
        Me.layoutCDN3.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN3.Location = New System.Drawing.Point(1, 117)
        Me.layoutCDN3.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN3.Name = "layoutCDN3"
        Me.layoutCDN3.RowCount = 2
        Me.layoutCDN3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN3.Size = New System.Drawing.Size(562, 56)
        Me.layoutCDN3.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(77, 21)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Province"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(159, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 21)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Postal Code"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(265, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 21)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Basic"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(332, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 21)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "5WPM"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(398, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(69, 21)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "12WPM"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(473, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 21)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Advanced"
        '
        'cdnedProv
        '
        Me.cdnedProv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedProv.Location = New System.Drawing.Point(3, 24)
        Me.cdnedProv.Name = "cdnedProv"
        Me.cdnedProv.Size = New System.Drawing.Size(150, 29)
        Me.cdnedProv.TabIndex = 6
        '
        'cdnedPostal
        '
        Me.cdnedPostal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedPostal.Location = New System.Drawing.Point(159, 24)
        Me.cdnedPostal.Name = "cdnedPostal"
        Me.cdnedPostal.Size = New System.Drawing.Size(100, 29)
        Me.cdnedPostal.TabIndex = 7
        '
        'cdnedqual_a
        '
        Me.cdnedqual_a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedqual_a.Location = New System.Drawing.Point(265, 24)
        Me.cdnedqual_a.Name = "cdnedqual_a"
        Me.cdnedqual_a.Size = New System.Drawing.Size(61, 29)
        Me.cdnedqual_a.TabIndex = 8
        '
        'cdnedqual_b
        '
        Me.cdnedqual_b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedqual_b.Location = New System.Drawing.Point(332, 24)
        Me.cdnedqual_b.Name = "cdnedqual_b"
        Me.cdnedqual_b.Size = New System.Drawing.Size(60, 29)
        Me.cdnedqual_b.TabIndex = 9
        '
        'cdnedqual_c
        '
        Me.cdnedqual_c.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedqual_c.Location = New System.Drawing.Point(398, 24)
        Me.cdnedqual_c.Name = "cdnedqual_c"
        Me.cdnedqual_c.Size = New System.Drawing.Size(69, 29)
        Me.cdnedqual_c.TabIndex = 10
        '
        'cdnedqual_d
        '
        Me.cdnedqual_d.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedqual_d.Location = New System.Drawing.Point(473, 24)
        Me.cdnedqual_d.Name = "cdnedqual_d"
        Me.cdnedqual_d.Size = New System.Drawing.Size(86, 29)
        Me.cdnedqual_d.TabIndex = 11
        '
        'layoutCDN4
        '
        Me.layoutCDN4.AutoSize = True
        Me.layoutCDN4.ColumnCount = 2
        Me.layoutCDN4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutCDN4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutCDN4.Controls.Add(Me.Label33, 0, 0)
        Me.layoutCDN4.Controls.Add(Me.Label34, 1, 0)
        Me.layoutCDN4.Controls.Add(Me.cdnedClubName, 0, 1)
        Me.layoutCDN4.Controls.Add(Me.cdnClubAddress, 1, 1)
        Me.layoutCDN4.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN4.Location = New System.Drawing.Point(1, 175)
        Me.layoutCDN4.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN4.Name = "layoutCDN4"
        Me.layoutCDN4.RowCount = 2
        Me.layoutCDN4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN4.Size = New System.Drawing.Size(562, 56)
        Me.layoutCDN4.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(95, 21)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Club Name"
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(284, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(109, 21)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Club Address"
        '
        'cdnedClubName
        '
        Me.cdnedClubName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedClubName.Location = New System.Drawing.Point(3, 24)
        Me.cdnedClubName.Name = "cdnedClubName"
        Me.cdnedClubName.Size = New System.Drawing.Size(275, 29)
        Me.cdnedClubName.TabIndex = 2
        '
        'cdnClubAddress
        '
        Me.cdnClubAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnClubAddress.Location = New System.Drawing.Point(284, 24)
        Me.cdnClubAddress.Name = "cdnClubAddress"
        Me.cdnClubAddress.Size = New System.Drawing.Size(275, 29)
        Me.cdnClubAddress.TabIndex = 3
        '
        'layoutCDN5
        '
        Me.layoutCDN5.ColumnCount = 3
        Me.layoutCDN5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutCDN5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.layoutCDN5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.layoutCDN5.Controls.Add(Me.Label35, 0, 0)
        Me.layoutCDN5.Controls.Add(Me.Label36, 1, 0)
        Me.layoutCDN5.Controls.Add(Me.Label37, 2, 0)
        Me.layoutCDN5.Controls.Add(Me.cdnclubcity, 0, 1)
        Me.layoutCDN5.Controls.Add(Me.cdnclubprov, 1, 1)
        Me.layoutCDN5.Controls.Add(Me.cdnclubpostal, 2, 1)
        Me.layoutCDN5.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN5.Location = New System.Drawing.Point(1, 233)
        Me.layoutCDN5.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN5.Name = "layoutCDN5"
        Me.layoutCDN5.RowCount = 2
        Me.layoutCDN5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN5.Size = New System.Drawing.Size(562, 49)
        Me.layoutCDN5.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(79, 21)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Club City"
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(190, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 21)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Club Province"
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(377, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(139, 21)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Club Postal Code"
        '
        'cdnclubcity
        '
        Me.cdnclubcity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnclubcity.Location = New System.Drawing.Point(3, 24)
        Me.cdnclubcity.Name = "cdnclubcity"
        Me.cdnclubcity.Size = New System.Drawing.Size(181, 29)
        Me.cdnclubcity.TabIndex = 3
        '
        'cdnclubprov
        '
        Me.cdnclubprov.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnclubprov.Location = New System.Drawing.Point(190, 24)
        Me.cdnclubprov.Name = "cdnclubprov"
        Me.cdnclubprov.Size = New System.Drawing.Size(181, 29)
        Me.cdnclubprov.TabIndex = 4
        '
        'cdnclubpostal
        '
        Me.cdnclubpostal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnclubpostal.Location = New System.Drawing.Point(377, 24)
        Me.cdnclubpostal.Name = "cdnclubpostal"
        Me.cdnclubpostal.Size = New System.Drawing.Size(182, 29)
        Me.cdnclubpostal.TabIndex = 5
        '
        'layoutCDN6
        '
        Me.layoutCDN6.AutoSize = True
        Me.layoutCDN6.ColumnCount = 3
        Me.layoutCDN6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutCDN6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.layoutCDN6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutCDN6.Controls.Add(Me.Label38, 0, 0)
        Me.layoutCDN6.Controls.Add(Me.Label39, 1, 0)
        Me.layoutCDN6.Controls.Add(Me.Label40, 2, 0)
        Me.layoutCDN6.Controls.Add(Me.cdnedLatitude, 0, 1)
        Me.layoutCDN6.Controls.Add(Me.cdnedLongitude, 1, 1)
        Me.layoutCDN6.Controls.Add(Me.cdnedGrid, 2, 1)
        Me.layoutCDN6.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN6.Location = New System.Drawing.Point(1, 284)
        Me.layoutCDN6.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN6.Name = "layoutCDN6"
        Me.layoutCDN6.RowCount = 2
        Me.layoutCDN6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN6.Size = New System.Drawing.Size(562, 56)
        Me.layoutCDN6.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 21)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Latitude"
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(230, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(88, 21)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Longitude"
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(457, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(99, 21)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Grid Square"
        '
        'cdnedLatitude
        '
        Me.cdnedLatitude.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedLatitude.Location = New System.Drawing.Point(3, 24)
        Me.cdnedLatitude.Name = "cdnedLatitude"
        Me.cdnedLatitude.Size = New System.Drawing.Size(221, 29)
        Me.cdnedLatitude.TabIndex = 3
        '
        'cdnedLongitude
        '
        Me.cdnedLongitude.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedLongitude.Location = New System.Drawing.Point(230, 24)
        Me.cdnedLongitude.Name = "cdnedLongitude"
        Me.cdnedLongitude.Size = New System.Drawing.Size(221, 29)
        Me.cdnedLongitude.TabIndex = 4
        '
        'cdnedGrid
        '
        Me.cdnedGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedGrid.Location = New System.Drawing.Point(457, 24)
        Me.cdnedGrid.Name = "cdnedGrid"
        Me.cdnedGrid.Size = New System.Drawing.Size(102, 29)
        Me.cdnedGrid.TabIndex = 5
        '
        'layoutCDN7
        '
        Me.layoutCDN7.AutoSize = True
        Me.layoutCDN7.ColumnCount = 3
        Me.layoutCDN7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutCDN7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.layoutCDN7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.layoutCDN7.Controls.Add(Me.Label41, 0, 0)
        Me.layoutCDN7.Controls.Add(Me.Label42, 1, 0)
        Me.layoutCDN7.Controls.Add(Me.Label43, 2, 0)
        Me.layoutCDN7.Controls.Add(Me.cdnedSunrise, 0, 1)
        Me.layoutCDN7.Controls.Add(Me.cdnedSolarNoon, 1, 1)
        Me.layoutCDN7.Controls.Add(Me.cdnedSunset, 2, 1)
        Me.layoutCDN7.Dock = System.Windows.Forms.DockStyle.Top
        Me.layoutCDN7.Location = New System.Drawing.Point(1, 342)
        Me.layoutCDN7.Margin = New System.Windows.Forms.Padding(1)
        Me.layoutCDN7.Name = "layoutCDN7"
        Me.layoutCDN7.RowCount = 2
        Me.layoutCDN7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutCDN7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.layoutCDN7.Size = New System.Drawing.Size(562, 56)
        Me.layoutCDN7.TabIndex = 6
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(3, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 21)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Sunrise"
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(190, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 21)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Solar Noon"
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(377, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(63, 21)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "SunSet"
        '
        'cdnedSunrise
        '
        Me.cdnedSunrise.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedSunrise.Location = New System.Drawing.Point(3, 24)
        Me.cdnedSunrise.Name = "cdnedSunrise"
        Me.cdnedSunrise.Size = New System.Drawing.Size(181, 29)
        Me.cdnedSunrise.TabIndex = 3
        '
        'cdnedSolarNoon
        '
        Me.cdnedSolarNoon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedSolarNoon.Location = New System.Drawing.Point(190, 24)
        Me.cdnedSolarNoon.Name = "cdnedSolarNoon"
        Me.cdnedSolarNoon.Size = New System.Drawing.Size(181, 29)
        Me.cdnedSolarNoon.TabIndex = 4
        '
        'cdnedSunset
        '
        Me.cdnedSunset.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedSunset.Location = New System.Drawing.Point(377, 24)
        Me.cdnedSunset.Name = "cdnedSunset"
        Me.cdnedSunset.Size = New System.Drawing.Size(182, 29)
        Me.cdnedSunset.TabIndex = 5
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label44, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblDistance_cdn, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cdnedAximuth, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cdnedDistance, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(1, 400)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(562, 56)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 21)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Azimuth"
        '
        'lblDistance_cdn
        '
        Me.lblDistance_cdn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDistance_cdn.AutoSize = True
        Me.lblDistance_cdn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistance_cdn.Location = New System.Drawing.Point(143, 0)
        Me.lblDistance_cdn.Name = "lblDistance_cdn"
        Me.lblDistance_cdn.Size = New System.Drawing.Size(116, 21)
        Me.lblDistance_cdn.TabIndex = 1
        Me.lblDistance_cdn.Text = "Distance (SM)"
        '
        'cdnedAximuth
        '
        Me.cdnedAximuth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedAximuth.Location = New System.Drawing.Point(3, 24)
        Me.cdnedAximuth.Name = "cdnedAximuth"
        Me.cdnedAximuth.Size = New System.Drawing.Size(134, 29)
        Me.cdnedAximuth.TabIndex = 2
        '
        'cdnedDistance
        '
        Me.cdnedDistance.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdnedDistance.Location = New System.Drawing.Point(143, 24)
        Me.cdnedDistance.Name = "cdnedDistance"
        Me.cdnedDistance.Size = New System.Drawing.Size(134, 29)
        Me.cdnedDistance.TabIndex = 3
        '
        'lblUpdate
        '
        Me.lblUpdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblUpdate.AutoSize = True
        Me.lblUpdate.Font = New System.Drawing.Font("Segoe UI", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdate.ForeColor = System.Drawing.Color.Red
        Me.lblUpdate.Location = New System.Drawing.Point(103, 92)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(377, 40)
        Me.lblUpdate.TabIndex = 3
        Me.lblUpdate.Text = "A New Update is Available"
        Me.lblUpdate.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1500
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 761)
        Me.Controls.Add(Me.LayoutMain)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Call Search - Amateur and GMRS"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.LayoutMain.ResumeLayout(False)
        Me.LayoutMain.PerformLayout()
        Me.grpSolar.ResumeLayout(False)
        Me.layoutSolar.ResumeLayout(False)
        Me.layoutSolar.PerformLayout()
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        Me.layoutSearchSelections.ResumeLayout(False)
        Me.layoutSearchSelections.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabUSA.ResumeLayout(False)
        Me.TabUSA.PerformLayout()
        Me.layoutUSA.ResumeLayout(False)
        Me.layoutUSA.PerformLayout()
        Me.layoutUSA1.ResumeLayout(False)
        Me.layoutUSA1.PerformLayout()
        Me.layoutUSA2.ResumeLayout(False)
        Me.layoutUSA2.PerformLayout()
        Me.layoutUSA3.ResumeLayout(False)
        Me.layoutUSA3.PerformLayout()
        Me.layoutUSA4.ResumeLayout(False)
        Me.layoutUSA4.PerformLayout()
        Me.layoutUSA5.ResumeLayout(False)
        Me.layoutUSA5.PerformLayout()
        Me.LayoutUSA6.ResumeLayout(False)
        Me.LayoutUSA6.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabCDN.ResumeLayout(False)
        Me.TabCDN.PerformLayout()
        Me.layoutCDN.ResumeLayout(False)
        Me.layoutCDN.PerformLayout()
        Me.layoutCDN1.ResumeLayout(False)
        Me.layoutCDN1.PerformLayout()
        Me.layoutCDN2.ResumeLayout(False)
        Me.layoutCDN2.PerformLayout()
        Me.layoutCDN3.ResumeLayout(False)
        Me.layoutCDN3.PerformLayout()
        Me.layoutCDN4.ResumeLayout(False)
        Me.layoutCDN4.PerformLayout()
        Me.layoutCDN5.ResumeLayout(False)
        Me.layoutCDN5.PerformLayout()
        Me.layoutCDN6.ResumeLayout(False)
        Me.layoutCDN6.PerformLayout()
        Me.layoutCDN7.ResumeLayout(False)
        Me.layoutCDN7.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditZipcodeTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchProcessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorsaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DistrictEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FCCULSLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LookupQRZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GootleMapsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnitedStatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZipCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CityToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PostalCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LayoutMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grpSolar As System.Windows.Forms.GroupBox
    Friend WithEvents layoutSolar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSunRise As System.Windows.Forms.Label
    Friend WithEvents lblSolarNoon As System.Windows.Forms.Label
    Friend WithEvents lblSunset As System.Windows.Forms.Label
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents layoutSearchSelections As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbAmatuer As System.Windows.Forms.RadioButton
    Friend WithEvents rbGMRS As System.Windows.Forms.RadioButton
    Friend WithEvents edSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboResults As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabUSA As TabPage
    Friend WithEvents TabCDN As TabPage
    Friend WithEvents layoutUSA As TableLayoutPanel
    Friend WithEvents layoutUSA1 As TableLayoutPanel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label

    Friend WithEvents Label8 As Label
    Friend WithEvents edCallsign As TextBox
    Friend WithEvents edPreviousCall As TextBox
    Friend WithEvents edLicense As TextBox
    Friend WithEvents edExpireDate As TextBox
    Friend WithEvents layoutUSA2 As TableLayoutPanel
    Friend WithEvents Label9 As Label
    Friend WithEvents lblIssueDate As Label
    Friend WithEvents edName As TextBox
    Friend WithEvents edIssueDate As TextBox
    Friend WithEvents statusDate As ToolStripStatusLabel
    Friend WithEvents statusTime As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents layoutUSA3 As TableLayoutPanel
    Friend WithEvents Label11 As Label
    Friend WithEvents edAddress As TextBox
    Friend WithEvents layoutUSA4 As TableLayoutPanel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents edCity As TextBox
    Friend WithEvents edCounty As TextBox
    Friend WithEvents edState As TextBox
    Friend WithEvents edPostal As TextBox
    Friend WithEvents layoutUSA5 As TableLayoutPanel
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents edLatitude As TextBox
    Friend WithEvents edLongitude As TextBox
    Friend WithEvents edGrid As TextBox
    Friend WithEvents LayoutUSA6 As TableLayoutPanel
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents edSunrise As TextBox
    Friend WithEvents edSolarNoon As TextBox
    Friend WithEvents edSunset As TextBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label10 As Label
    Friend WithEvents lblDistance As Label
    Friend WithEvents lblOtherCall As Label
    Friend WithEvents edAzimuth As TextBox
    Friend WithEvents edDistance As TextBox
    Friend WithEvents edOtherCall As TextBox
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents layoutCDN As TableLayoutPanel
    Friend WithEvents layoutCDN1 As TableLayoutPanel
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents cdnedCallsign As TextBox
    Friend WithEvents cdnedFirstName As TextBox
    Friend WithEvents cdnedSurname As TextBox
    Friend WithEvents layoutCDN2 As TableLayoutPanel
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents cdnedAddress As TextBox
    Friend WithEvents cdnedCity As TextBox
    Friend WithEvents layoutCDN3 As TableLayoutPanel
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents cdnedProv As TextBox
    Friend WithEvents cdnedPostal As TextBox
    Friend WithEvents cdnedqual_a As TextBox
    Friend WithEvents cdnedqual_b As TextBox
    Friend WithEvents cdnedqual_c As TextBox
    Friend WithEvents cdnedqual_d As TextBox
    Friend WithEvents layoutCDN4 As TableLayoutPanel
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label

    Friend WithEvents cdnedClubName As TextBox
    Friend WithEvents cdnClubAddress As TextBox
    Friend WithEvents layoutCDN5 As TableLayoutPanel
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents cdnclubcity As TextBox
    Friend WithEvents cdnclubprov As TextBox
    Friend WithEvents cdnclubpostal As TextBox
    Friend WithEvents layoutCDN6 As TableLayoutPanel
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents cdnedLatitude As TextBox
    Friend WithEvents cdnedLongitude As TextBox
    Friend WithEvents cdnedGrid As TextBox
    Friend WithEvents layoutCDN7 As TableLayoutPanel
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents cdnedSunrise As TextBox
    Friend WithEvents cdnedSolarNoon As TextBox
    Friend WithEvents cdnedSunset As TextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label44 As Label
    Friend WithEvents lblDistance_cdn As Label
    Friend WithEvents cdnedAximuth As TextBox
    Friend WithEvents cdnedDistance As TextBox
    Friend WithEvents Timer2 As Timer

    Friend WithEvents lblUpdate As Label

    Friend WithEvents tsFCC As ToolStripStatusLabel
    Friend WithEvents tsCDN As ToolStripStatusLabel
End Class
