Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TalroZa1 = New talroZa.talroZa()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoToLimeEditFTPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemplatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowStartupScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SameProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DifferentProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportFileFromToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.PreviewInBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FireFoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilePathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentTitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceWithNewLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromFileWontShowOnWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddBothToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClickHereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextboxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextfeildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EasyTagsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextFieldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YoutubeVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubscribeButtonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceBookLikeBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LikeBoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedirectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportStylesheetCSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaviconToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.FreeWebHostingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HorazontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HidePreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.LimePaint = New System.Windows.Forms.ToolStripMenuItem()
        Me.LimeBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.InBrowserFormattingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenCSSEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeadheadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BodybodyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentercenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontfontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DivdivToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.H1h1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.H2h2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.H3h3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.InsertLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakeHorizontalLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnderlinedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportBugsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportForumsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SystemInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ShowCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TalroZa1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MenuStrip2)
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {resources.GetString("ListBox1.Items"), resources.GetString("ListBox1.Items1"), resources.GetString("ListBox1.Items2"), resources.GetString("ListBox1.Items3"), resources.GetString("ListBox1.Items4"), resources.GetString("ListBox1.Items5"), resources.GetString("ListBox1.Items6"), resources.GetString("ListBox1.Items7"), resources.GetString("ListBox1.Items8"), resources.GetString("ListBox1.Items9"), resources.GetString("ListBox1.Items10"), resources.GetString("ListBox1.Items11"), resources.GetString("ListBox1.Items12"), resources.GetString("ListBox1.Items13"), resources.GetString("ListBox1.Items14"), resources.GetString("ListBox1.Items15"), resources.GetString("ListBox1.Items16"), resources.GetString("ListBox1.Items17"), resources.GetString("ListBox1.Items18"), resources.GetString("ListBox1.Items19"), resources.GetString("ListBox1.Items20"), resources.GetString("ListBox1.Items21"), resources.GetString("ListBox1.Items22"), resources.GetString("ListBox1.Items23"), resources.GetString("ListBox1.Items24"), resources.GetString("ListBox1.Items25"), resources.GetString("ListBox1.Items26"), resources.GetString("ListBox1.Items27"), resources.GetString("ListBox1.Items28"), resources.GetString("ListBox1.Items29"), resources.GetString("ListBox1.Items30"), resources.GetString("ListBox1.Items31"), resources.GetString("ListBox1.Items32"), resources.GetString("ListBox1.Items33"), resources.GetString("ListBox1.Items34"), resources.GetString("ListBox1.Items35"), resources.GetString("ListBox1.Items36"), resources.GetString("ListBox1.Items37"), resources.GetString("ListBox1.Items38"), resources.GetString("ListBox1.Items39"), resources.GetString("ListBox1.Items40"), resources.GetString("ListBox1.Items41"), resources.GetString("ListBox1.Items42"), resources.GetString("ListBox1.Items43"), resources.GetString("ListBox1.Items44"), resources.GetString("ListBox1.Items45"), resources.GetString("ListBox1.Items46"), resources.GetString("ListBox1.Items47"), resources.GetString("ListBox1.Items48"), resources.GetString("ListBox1.Items49"), resources.GetString("ListBox1.Items50"), resources.GetString("ListBox1.Items51"), resources.GetString("ListBox1.Items52"), resources.GetString("ListBox1.Items53"), resources.GetString("ListBox1.Items54"), resources.GetString("ListBox1.Items55"), resources.GetString("ListBox1.Items56"), resources.GetString("ListBox1.Items57"), resources.GetString("ListBox1.Items58"), resources.GetString("ListBox1.Items59"), resources.GetString("ListBox1.Items60"), resources.GetString("ListBox1.Items61"), resources.GetString("ListBox1.Items62"), resources.GetString("ListBox1.Items63"), resources.GetString("ListBox1.Items64"), resources.GetString("ListBox1.Items65"), resources.GetString("ListBox1.Items66"), resources.GetString("ListBox1.Items67"), resources.GetString("ListBox1.Items68"), resources.GetString("ListBox1.Items69"), resources.GetString("ListBox1.Items70"), resources.GetString("ListBox1.Items71"), resources.GetString("ListBox1.Items72"), resources.GetString("ListBox1.Items73"), resources.GetString("ListBox1.Items74"), resources.GetString("ListBox1.Items75"), resources.GetString("ListBox1.Items76"), resources.GetString("ListBox1.Items77"), resources.GetString("ListBox1.Items78"), resources.GetString("ListBox1.Items79"), resources.GetString("ListBox1.Items80"), resources.GetString("ListBox1.Items81"), resources.GetString("ListBox1.Items82"), resources.GetString("ListBox1.Items83"), resources.GetString("ListBox1.Items84"), resources.GetString("ListBox1.Items85"), resources.GetString("ListBox1.Items86"), resources.GetString("ListBox1.Items87"), resources.GetString("ListBox1.Items88"), resources.GetString("ListBox1.Items89"), resources.GetString("ListBox1.Items90"), resources.GetString("ListBox1.Items91"), resources.GetString("ListBox1.Items92"), resources.GetString("ListBox1.Items93"), resources.GetString("ListBox1.Items94"), resources.GetString("ListBox1.Items95"), resources.GetString("ListBox1.Items96"), resources.GetString("ListBox1.Items97"), resources.GetString("ListBox1.Items98"), resources.GetString("ListBox1.Items99"), resources.GetString("ListBox1.Items100"), resources.GetString("ListBox1.Items101"), resources.GetString("ListBox1.Items102"), resources.GetString("ListBox1.Items103"), resources.GetString("ListBox1.Items104"), resources.GetString("ListBox1.Items105"), resources.GetString("ListBox1.Items106"), resources.GetString("ListBox1.Items107"), resources.GetString("ListBox1.Items108"), resources.GetString("ListBox1.Items109"), resources.GetString("ListBox1.Items110"), resources.GetString("ListBox1.Items111"), resources.GetString("ListBox1.Items112"), resources.GetString("ListBox1.Items113"), resources.GetString("ListBox1.Items114"), resources.GetString("ListBox1.Items115"), resources.GetString("ListBox1.Items116"), resources.GetString("ListBox1.Items117"), resources.GetString("ListBox1.Items118"), resources.GetString("ListBox1.Items119"), resources.GetString("ListBox1.Items120"), resources.GetString("ListBox1.Items121"), resources.GetString("ListBox1.Items122"), resources.GetString("ListBox1.Items123"), resources.GetString("ListBox1.Items124"), resources.GetString("ListBox1.Items125"), resources.GetString("ListBox1.Items126"), resources.GetString("ListBox1.Items127"), resources.GetString("ListBox1.Items128"), resources.GetString("ListBox1.Items129"), resources.GetString("ListBox1.Items130"), resources.GetString("ListBox1.Items131"), resources.GetString("ListBox1.Items132"), resources.GetString("ListBox1.Items133"), resources.GetString("ListBox1.Items134")})
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.Name = "ListBox1"
        '
        'TalroZa1
        '
        resources.ApplyResources(Me.TalroZa1, "TalroZa1")
        Me.TalroZa1.Name = "TalroZa1"
        Me.TalroZa1.SelectedText = ""
        Me.TalroZa1.Sidebar_BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TalroZa1.Sidebar_Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TalroZa1.Sidebar_ForeColor = System.Drawing.Color.Black
        Me.TalroZa1.Sidebar_ShowLineNumbers = True
        Me.TalroZa1.TextEditor_ColorCode = True
        Me.TalroZa1.TextEditor_CommentCharacter = "<!--/-->"
        Me.TalroZa1.TextEditor_CommentTextColor = System.Drawing.Color.Green
        Me.TalroZa1.TextEditor_DetectUrls = True
        Me.TalroZa1.TextEditor_Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TalroZa1.TextEditor_KeywordDelimiter = "|"
        Me.TalroZa1.TextEditor_KeywordList = resources.GetString("TalroZa1.TextEditor_KeywordList")
        Me.TalroZa1.TextEditor_KeywordTextColor = System.Drawing.Color.Red
        Me.TalroZa1.TextEditor_NormalTextColor = System.Drawing.Color.Blue
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.InsertToolStripMenuItem, Me.DocumentToolStripMenuItem, Me.ViewToolStripMenuItem, Me.TagsToolStripMenuItem, Me.OptionsToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator14, Me.GoToLimeEditFTPToolStripMenuItem, Me.TemplatesToolStripMenuItem, Me.ShowStartupScreenToolStripMenuItem, Me.ToolStripSeparator15, Me.NewWindowToolStripMenuItem, Me.ToolStripSeparator11, Me.ImportFileFromToolStripMenuItem, Me.ToolStripSeparator1, Me.OptionsToolStripMenuItem1, Me.ToolStripSeparator5, Me.PreviewInBrowserToolStripMenuItem, Me.ToolStripSeparator8, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = My.Resources.Resources.newfile
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = My.Resources.Resources.base_floppydisk_32
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = My.Resources.Resources.Folder
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'GoToLimeEditFTPToolStripMenuItem
        '
        Me.GoToLimeEditFTPToolStripMenuItem.Name = "GoToLimeEditFTPToolStripMenuItem"
        resources.ApplyResources(Me.GoToLimeEditFTPToolStripMenuItem, "GoToLimeEditFTPToolStripMenuItem")
        '
        'TemplatesToolStripMenuItem
        '
        Me.TemplatesToolStripMenuItem.Name = "TemplatesToolStripMenuItem"
        resources.ApplyResources(Me.TemplatesToolStripMenuItem, "TemplatesToolStripMenuItem")
        '
        'ShowStartupScreenToolStripMenuItem
        '
        Me.ShowStartupScreenToolStripMenuItem.Name = "ShowStartupScreenToolStripMenuItem"
        resources.ApplyResources(Me.ShowStartupScreenToolStripMenuItem, "ShowStartupScreenToolStripMenuItem")
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SameProcessToolStripMenuItem, Me.DifferentProcessToolStripMenuItem})
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        resources.ApplyResources(Me.NewWindowToolStripMenuItem, "NewWindowToolStripMenuItem")
        '
        'SameProcessToolStripMenuItem
        '
        Me.SameProcessToolStripMenuItem.Name = "SameProcessToolStripMenuItem"
        resources.ApplyResources(Me.SameProcessToolStripMenuItem, "SameProcessToolStripMenuItem")
        '
        'DifferentProcessToolStripMenuItem
        '
        Me.DifferentProcessToolStripMenuItem.Name = "DifferentProcessToolStripMenuItem"
        resources.ApplyResources(Me.DifferentProcessToolStripMenuItem, "DifferentProcessToolStripMenuItem")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'ImportFileFromToolStripMenuItem
        '
        Me.ImportFileFromToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebsiteToolStripMenuItem, Me.BookmarksToolStripMenuItem})
        Me.ImportFileFromToolStripMenuItem.Image = My.Resources.Resources.base_globe_32
        Me.ImportFileFromToolStripMenuItem.Name = "ImportFileFromToolStripMenuItem"
        resources.ApplyResources(Me.ImportFileFromToolStripMenuItem, "ImportFileFromToolStripMenuItem")
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        resources.ApplyResources(Me.WebsiteToolStripMenuItem, "WebsiteToolStripMenuItem")
        '
        'BookmarksToolStripMenuItem
        '
        Me.BookmarksToolStripMenuItem.Name = "BookmarksToolStripMenuItem"
        resources.ApplyResources(Me.BookmarksToolStripMenuItem, "BookmarksToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Image = My.Resources.Resources.base_cog_32
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        resources.ApplyResources(Me.OptionsToolStripMenuItem1, "OptionsToolStripMenuItem1")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'PreviewInBrowserToolStripMenuItem
        '
        Me.PreviewInBrowserToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IEToolStripMenuItem, Me.FireFoxToolStripMenuItem})
        Me.PreviewInBrowserToolStripMenuItem.Image = My.Resources.Resources._1299851296_Preview
        Me.PreviewInBrowserToolStripMenuItem.Name = "PreviewInBrowserToolStripMenuItem"
        resources.ApplyResources(Me.PreviewInBrowserToolStripMenuItem, "PreviewInBrowserToolStripMenuItem")
        '
        'IEToolStripMenuItem
        '
        Me.IEToolStripMenuItem.Image = My.Resources.Resources.IE_icon_rgb_2in
        Me.IEToolStripMenuItem.Name = "IEToolStripMenuItem"
        resources.ApplyResources(Me.IEToolStripMenuItem, "IEToolStripMenuItem")
        '
        'FireFoxToolStripMenuItem
        '
        Me.FireFoxToolStripMenuItem.Name = "FireFoxToolStripMenuItem"
        resources.ApplyResources(Me.FireFoxToolStripMenuItem, "FireFoxToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Image = My.Resources.Resources._1299851197_DeleteRed
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        resources.ApplyResources(Me.ExitToolStripMenuItem1, "ExitToolStripMenuItem1")
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.UndoToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SelectAllToolStripMenuItem, Me.ToolStripMenuItem9, Me.CopyToClipboardToolStripMenuItem, Me.ToolStripSeparator4, Me.FindToolStripMenuItem, Me.FindReplaceToolStripMenuItem, Me.GotoLineToolStripMenuItem, Me.ReplaceWithNewLineToolStripMenuItem, Me.FileInfoToolStripMenuItem, Me.RefreshColorsToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        resources.ApplyResources(Me.EditToolStripMenuItem, "EditToolStripMenuItem")
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.Undo
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        resources.ApplyResources(Me.UndoToolStripMenuItem, "UndoToolStripMenuItem")
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        resources.ApplyResources(Me.CopyToolStripMenuItem, "CopyToolStripMenuItem")
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.Paste
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        resources.ApplyResources(Me.SelectAllToolStripMenuItem, "SelectAllToolStripMenuItem")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilePathToolStripMenuItem, Me.DocumentTitleToolStripMenuItem})
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        resources.ApplyResources(Me.CopyToClipboardToolStripMenuItem, "CopyToClipboardToolStripMenuItem")
        '
        'FilePathToolStripMenuItem
        '
        Me.FilePathToolStripMenuItem.Name = "FilePathToolStripMenuItem"
        resources.ApplyResources(Me.FilePathToolStripMenuItem, "FilePathToolStripMenuItem")
        '
        'DocumentTitleToolStripMenuItem
        '
        Me.DocumentTitleToolStripMenuItem.Name = "DocumentTitleToolStripMenuItem"
        resources.ApplyResources(Me.DocumentTitleToolStripMenuItem, "DocumentTitleToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Image = My.Resources.Resources.base_binoculars_32
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        resources.ApplyResources(Me.FindToolStripMenuItem, "FindToolStripMenuItem")
        '
        'FindReplaceToolStripMenuItem
        '
        Me.FindReplaceToolStripMenuItem.Name = "FindReplaceToolStripMenuItem"
        resources.ApplyResources(Me.FindReplaceToolStripMenuItem, "FindReplaceToolStripMenuItem")
        '
        'GotoLineToolStripMenuItem
        '
        Me.GotoLineToolStripMenuItem.Name = "GotoLineToolStripMenuItem"
        resources.ApplyResources(Me.GotoLineToolStripMenuItem, "GotoLineToolStripMenuItem")
        '
        'ReplaceWithNewLineToolStripMenuItem
        '
        Me.ReplaceWithNewLineToolStripMenuItem.Name = "ReplaceWithNewLineToolStripMenuItem"
        resources.ApplyResources(Me.ReplaceWithNewLineToolStripMenuItem, "ReplaceWithNewLineToolStripMenuItem")
        '
        'FileInfoToolStripMenuItem
        '
        Me.FileInfoToolStripMenuItem.Image = My.Resources.Resources.Info
        Me.FileInfoToolStripMenuItem.Name = "FileInfoToolStripMenuItem"
        resources.ApplyResources(Me.FileInfoToolStripMenuItem, "FileInfoToolStripMenuItem")
        '
        'RefreshColorsToolStripMenuItem
        '
        Me.RefreshColorsToolStripMenuItem.Name = "RefreshColorsToolStripMenuItem"
        resources.ApplyResources(Me.RefreshColorsToolStripMenuItem, "RefreshColorsToolStripMenuItem")
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImageToolStripMenuItem, Me.TableToolStripMenuItem, Me.AudioToolStripMenuItem, Me.FormToolStripMenuItem, Me.YoutubeVideoToolStripMenuItem, Me.FaceBookLikeBoxToolStripMenuItem, Me.RedirectToolStripMenuItem, Me.ToolStripMenuItem5})
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        resources.ApplyResources(Me.InsertToolStripMenuItem, "InsertToolStripMenuItem")
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromFileWontShowOnWebToolStripMenuItem, Me.FromWebToolStripMenuItem})
        Me.ImageToolStripMenuItem.Image = My.Resources.Resources.image
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        resources.ApplyResources(Me.ImageToolStripMenuItem, "ImageToolStripMenuItem")
        '
        'FromFileWontShowOnWebToolStripMenuItem
        '
        Me.FromFileWontShowOnWebToolStripMenuItem.Name = "FromFileWontShowOnWebToolStripMenuItem"
        resources.ApplyResources(Me.FromFileWontShowOnWebToolStripMenuItem, "FromFileWontShowOnWebToolStripMenuItem")
        '
        'FromWebToolStripMenuItem
        '
        Me.FromWebToolStripMenuItem.Name = "FromWebToolStripMenuItem"
        resources.ApplyResources(Me.FromWebToolStripMenuItem, "FromWebToolStripMenuItem")
        '
        'TableToolStripMenuItem
        '
        Me.TableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertTableToolStripMenuItem, Me.ToolStripSeparator18, Me.ClickHereToolStripMenuItem})
        Me.TableToolStripMenuItem.Image = My.Resources.Resources.Table_32
        Me.TableToolStripMenuItem.Name = "TableToolStripMenuItem"
        resources.ApplyResources(Me.TableToolStripMenuItem, "TableToolStripMenuItem")
        '
        'InsertTableToolStripMenuItem
        '
        Me.InsertTableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTableToolStripMenuItem, Me.ToolStripSeparator17, Me.AddRowToolStripMenuItem, Me.AddColumnToolStripMenuItem, Me.ToolStripSeparator16, Me.AddBothToolStripMenuItem})
        Me.InsertTableToolStripMenuItem.Name = "InsertTableToolStripMenuItem"
        resources.ApplyResources(Me.InsertTableToolStripMenuItem, "InsertTableToolStripMenuItem")
        '
        'NewTableToolStripMenuItem
        '
        Me.NewTableToolStripMenuItem.Name = "NewTableToolStripMenuItem"
        resources.ApplyResources(Me.NewTableToolStripMenuItem, "NewTableToolStripMenuItem")
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'AddRowToolStripMenuItem
        '
        Me.AddRowToolStripMenuItem.Name = "AddRowToolStripMenuItem"
        resources.ApplyResources(Me.AddRowToolStripMenuItem, "AddRowToolStripMenuItem")
        '
        'AddColumnToolStripMenuItem
        '
        Me.AddColumnToolStripMenuItem.Name = "AddColumnToolStripMenuItem"
        resources.ApplyResources(Me.AddColumnToolStripMenuItem, "AddColumnToolStripMenuItem")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'AddBothToolStripMenuItem
        '
        Me.AddBothToolStripMenuItem.Name = "AddBothToolStripMenuItem"
        resources.ApplyResources(Me.AddBothToolStripMenuItem, "AddBothToolStripMenuItem")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'ClickHereToolStripMenuItem
        '
        Me.ClickHereToolStripMenuItem.Name = "ClickHereToolStripMenuItem"
        resources.ApplyResources(Me.ClickHereToolStripMenuItem, "ClickHereToolStripMenuItem")
        '
        'AudioToolStripMenuItem
        '
        Me.AudioToolStripMenuItem.Image = My.Resources.Resources.audiofile
        Me.AudioToolStripMenuItem.Name = "AudioToolStripMenuItem"
        resources.ApplyResources(Me.AudioToolStripMenuItem, "AudioToolStripMenuItem")
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonToolStripMenuItem, Me.TextboxToolStripMenuItem, Me.TextfeildToolStripMenuItem, Me.EasyTagsToolStripMenuItem})
        Me.FormToolStripMenuItem.Image = My.Resources.Resources.form_icon
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        resources.ApplyResources(Me.FormToolStripMenuItem, "FormToolStripMenuItem")
        '
        'ButtonToolStripMenuItem
        '
        Me.ButtonToolStripMenuItem.Name = "ButtonToolStripMenuItem"
        resources.ApplyResources(Me.ButtonToolStripMenuItem, "ButtonToolStripMenuItem")
        '
        'TextboxToolStripMenuItem
        '
        Me.TextboxToolStripMenuItem.Image = My.Resources.Resources.base_text
        Me.TextboxToolStripMenuItem.Name = "TextboxToolStripMenuItem"
        resources.ApplyResources(Me.TextboxToolStripMenuItem, "TextboxToolStripMenuItem")
        '
        'TextfeildToolStripMenuItem
        '
        Me.TextfeildToolStripMenuItem.Name = "TextfeildToolStripMenuItem"
        resources.ApplyResources(Me.TextfeildToolStripMenuItem, "TextfeildToolStripMenuItem")
        '
        'EasyTagsToolStripMenuItem
        '
        Me.EasyTagsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonToolStripMenuItem1, Me.TextFieldToolStripMenuItem})
        Me.EasyTagsToolStripMenuItem.Name = "EasyTagsToolStripMenuItem"
        resources.ApplyResources(Me.EasyTagsToolStripMenuItem, "EasyTagsToolStripMenuItem")
        '
        'ButtonToolStripMenuItem1
        '
        Me.ButtonToolStripMenuItem1.Name = "ButtonToolStripMenuItem1"
        resources.ApplyResources(Me.ButtonToolStripMenuItem1, "ButtonToolStripMenuItem1")
        '
        'TextFieldToolStripMenuItem
        '
        Me.TextFieldToolStripMenuItem.Name = "TextFieldToolStripMenuItem"
        resources.ApplyResources(Me.TextFieldToolStripMenuItem, "TextFieldToolStripMenuItem")
        '
        'YoutubeVideoToolStripMenuItem
        '
        Me.YoutubeVideoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoToolStripMenuItem, Me.SubscribeButtonToolStripMenuItem})
        Me.YoutubeVideoToolStripMenuItem.Image = My.Resources.Resources.youtube_icon1
        Me.YoutubeVideoToolStripMenuItem.Name = "YoutubeVideoToolStripMenuItem"
        resources.ApplyResources(Me.YoutubeVideoToolStripMenuItem, "YoutubeVideoToolStripMenuItem")
        '
        'VideoToolStripMenuItem
        '
        Me.VideoToolStripMenuItem.Name = "VideoToolStripMenuItem"
        resources.ApplyResources(Me.VideoToolStripMenuItem, "VideoToolStripMenuItem")
        '
        'SubscribeButtonToolStripMenuItem
        '
        Me.SubscribeButtonToolStripMenuItem.Name = "SubscribeButtonToolStripMenuItem"
        resources.ApplyResources(Me.SubscribeButtonToolStripMenuItem, "SubscribeButtonToolStripMenuItem")
        '
        'FaceBookLikeBoxToolStripMenuItem
        '
        Me.FaceBookLikeBoxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LikeBoxToolStripMenuItem, Me.CommentsToolStripMenuItem})
        Me.FaceBookLikeBoxToolStripMenuItem.Image = My.Resources.Resources.fb_icon
        Me.FaceBookLikeBoxToolStripMenuItem.Name = "FaceBookLikeBoxToolStripMenuItem"
        resources.ApplyResources(Me.FaceBookLikeBoxToolStripMenuItem, "FaceBookLikeBoxToolStripMenuItem")
        '
        'LikeBoxToolStripMenuItem
        '
        Me.LikeBoxToolStripMenuItem.Name = "LikeBoxToolStripMenuItem"
        resources.ApplyResources(Me.LikeBoxToolStripMenuItem, "LikeBoxToolStripMenuItem")
        '
        'CommentsToolStripMenuItem
        '
        Me.CommentsToolStripMenuItem.Name = "CommentsToolStripMenuItem"
        resources.ApplyResources(Me.CommentsToolStripMenuItem, "CommentsToolStripMenuItem")
        '
        'RedirectToolStripMenuItem
        '
        Me.RedirectToolStripMenuItem.Name = "RedirectToolStripMenuItem"
        resources.ApplyResources(Me.RedirectToolStripMenuItem, "RedirectToolStripMenuItem")
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        '
        'DocumentToolStripMenuItem
        '
        Me.DocumentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportStylesheetCSSToolStripMenuItem, Me.FaviconToolStripMenuItem, Me.ToolStripSeparator12, Me.FreeWebHostingToolStripMenuItem})
        Me.DocumentToolStripMenuItem.Name = "DocumentToolStripMenuItem"
        resources.ApplyResources(Me.DocumentToolStripMenuItem, "DocumentToolStripMenuItem")
        '
        'ImportStylesheetCSSToolStripMenuItem
        '
        Me.ImportStylesheetCSSToolStripMenuItem.Image = My.Resources.Resources.stylesheet
        Me.ImportStylesheetCSSToolStripMenuItem.Name = "ImportStylesheetCSSToolStripMenuItem"
        resources.ApplyResources(Me.ImportStylesheetCSSToolStripMenuItem, "ImportStylesheetCSSToolStripMenuItem")
        '
        'FaviconToolStripMenuItem
        '
        Me.FaviconToolStripMenuItem.Name = "FaviconToolStripMenuItem"
        resources.ApplyResources(Me.FaviconToolStripMenuItem, "FaviconToolStripMenuItem")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'FreeWebHostingToolStripMenuItem
        '
        Me.FreeWebHostingToolStripMenuItem.Image = My.Resources.Resources.base_globe_322
        Me.FreeWebHostingToolStripMenuItem.Name = "FreeWebHostingToolStripMenuItem"
        resources.ApplyResources(Me.FreeWebHostingToolStripMenuItem, "FreeWebHostingToolStripMenuItem")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SplitScreenToolStripMenuItem, Me.HidePreviewToolStripMenuItem, Me.HideCodeToolStripMenuItem, Me.ToolStripSeparator3, Me.LimePaint, Me.LimeBrowserToolStripMenuItem, Me.ToolStripSeparator7, Me.InBrowserFormattingToolStripMenuItem, Me.ToolStripMenuItem8, Me.OpenCSSEditorToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'SplitScreenToolStripMenuItem
        '
        Me.SplitScreenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VirticalToolStripMenuItem, Me.HorazontalToolStripMenuItem})
        Me.SplitScreenToolStripMenuItem.Name = "SplitScreenToolStripMenuItem"
        resources.ApplyResources(Me.SplitScreenToolStripMenuItem, "SplitScreenToolStripMenuItem")
        '
        'VirticalToolStripMenuItem
        '
        Me.VirticalToolStripMenuItem.Checked = True
        Me.VirticalToolStripMenuItem.CheckOnClick = True
        Me.VirticalToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VirticalToolStripMenuItem.Name = "VirticalToolStripMenuItem"
        resources.ApplyResources(Me.VirticalToolStripMenuItem, "VirticalToolStripMenuItem")
        '
        'HorazontalToolStripMenuItem
        '
        Me.HorazontalToolStripMenuItem.CheckOnClick = True
        Me.HorazontalToolStripMenuItem.Name = "HorazontalToolStripMenuItem"
        resources.ApplyResources(Me.HorazontalToolStripMenuItem, "HorazontalToolStripMenuItem")
        '
        'HidePreviewToolStripMenuItem
        '
        Me.HidePreviewToolStripMenuItem.CheckOnClick = True
        Me.HidePreviewToolStripMenuItem.Name = "HidePreviewToolStripMenuItem"
        resources.ApplyResources(Me.HidePreviewToolStripMenuItem, "HidePreviewToolStripMenuItem")
        '
        'HideCodeToolStripMenuItem
        '
        Me.HideCodeToolStripMenuItem.Name = "HideCodeToolStripMenuItem"
        resources.ApplyResources(Me.HideCodeToolStripMenuItem, "HideCodeToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'LimePaint
        '
        Me.LimePaint.Name = "LimePaint"
        resources.ApplyResources(Me.LimePaint, "LimePaint")
        '
        'LimeBrowserToolStripMenuItem
        '
        Me.LimeBrowserToolStripMenuItem.Name = "LimeBrowserToolStripMenuItem"
        resources.ApplyResources(Me.LimeBrowserToolStripMenuItem, "LimeBrowserToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'InBrowserFormattingToolStripMenuItem
        '
        Me.InBrowserFormattingToolStripMenuItem.Image = My.Resources.Resources.pencil_32
        Me.InBrowserFormattingToolStripMenuItem.Name = "InBrowserFormattingToolStripMenuItem"
        resources.ApplyResources(Me.InBrowserFormattingToolStripMenuItem, "InBrowserFormattingToolStripMenuItem")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'OpenCSSEditorToolStripMenuItem
        '
        Me.OpenCSSEditorToolStripMenuItem.Name = "OpenCSSEditorToolStripMenuItem"
        resources.ApplyResources(Me.OpenCSSEditorToolStripMenuItem, "OpenCSSEditorToolStripMenuItem")
        '
        'TagsToolStripMenuItem
        '
        Me.TagsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeadheadToolStripMenuItem, Me.BodybodyToolStripMenuItem, Me.CentercenterToolStripMenuItem, Me.FontfontToolStripMenuItem, Me.DivdivToolStripMenuItem, Me.HeaderToolStripMenuItem, Me.NewLineToolStripMenuItem, Me.LinkToolStripMenuItem, Me.MakeHorizontalLineToolStripMenuItem, Me.ToolStripSeparator10, Me.BoldToolStripMenuItem, Me.ItalicToolStripMenuItem, Me.UnderlinedToolStripMenuItem, Me.ToolStripSeparator13, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7})
        Me.TagsToolStripMenuItem.Name = "TagsToolStripMenuItem"
        resources.ApplyResources(Me.TagsToolStripMenuItem, "TagsToolStripMenuItem")
        '
        'HeadheadToolStripMenuItem
        '
        Me.HeadheadToolStripMenuItem.Name = "HeadheadToolStripMenuItem"
        resources.ApplyResources(Me.HeadheadToolStripMenuItem, "HeadheadToolStripMenuItem")
        '
        'BodybodyToolStripMenuItem
        '
        Me.BodybodyToolStripMenuItem.Name = "BodybodyToolStripMenuItem"
        resources.ApplyResources(Me.BodybodyToolStripMenuItem, "BodybodyToolStripMenuItem")
        '
        'CentercenterToolStripMenuItem
        '
        Me.CentercenterToolStripMenuItem.Name = "CentercenterToolStripMenuItem"
        resources.ApplyResources(Me.CentercenterToolStripMenuItem, "CentercenterToolStripMenuItem")
        '
        'FontfontToolStripMenuItem
        '
        Me.FontfontToolStripMenuItem.Name = "FontfontToolStripMenuItem"
        resources.ApplyResources(Me.FontfontToolStripMenuItem, "FontfontToolStripMenuItem")
        '
        'DivdivToolStripMenuItem
        '
        Me.DivdivToolStripMenuItem.Name = "DivdivToolStripMenuItem"
        resources.ApplyResources(Me.DivdivToolStripMenuItem, "DivdivToolStripMenuItem")
        '
        'HeaderToolStripMenuItem
        '
        Me.HeaderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.H1h1ToolStripMenuItem, Me.H2h2ToolStripMenuItem, Me.H3h3ToolStripMenuItem})
        Me.HeaderToolStripMenuItem.Name = "HeaderToolStripMenuItem"
        resources.ApplyResources(Me.HeaderToolStripMenuItem, "HeaderToolStripMenuItem")
        '
        'H1h1ToolStripMenuItem
        '
        Me.H1h1ToolStripMenuItem.Name = "H1h1ToolStripMenuItem"
        resources.ApplyResources(Me.H1h1ToolStripMenuItem, "H1h1ToolStripMenuItem")
        '
        'H2h2ToolStripMenuItem
        '
        Me.H2h2ToolStripMenuItem.Name = "H2h2ToolStripMenuItem"
        resources.ApplyResources(Me.H2h2ToolStripMenuItem, "H2h2ToolStripMenuItem")
        '
        'H3h3ToolStripMenuItem
        '
        Me.H3h3ToolStripMenuItem.Name = "H3h3ToolStripMenuItem"
        resources.ApplyResources(Me.H3h3ToolStripMenuItem, "H3h3ToolStripMenuItem")
        '
        'NewLineToolStripMenuItem
        '
        Me.NewLineToolStripMenuItem.Name = "NewLineToolStripMenuItem"
        resources.ApplyResources(Me.NewLineToolStripMenuItem, "NewLineToolStripMenuItem")
        '
        'LinkToolStripMenuItem
        '
        Me.LinkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox2, Me.InsertLinkToolStripMenuItem})
        Me.LinkToolStripMenuItem.Name = "LinkToolStripMenuItem"
        resources.ApplyResources(Me.LinkToolStripMenuItem, "LinkToolStripMenuItem")
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        resources.ApplyResources(Me.ToolStripTextBox2, "ToolStripTextBox2")
        '
        'InsertLinkToolStripMenuItem
        '
        Me.InsertLinkToolStripMenuItem.Name = "InsertLinkToolStripMenuItem"
        resources.ApplyResources(Me.InsertLinkToolStripMenuItem, "InsertLinkToolStripMenuItem")
        '
        'MakeHorizontalLineToolStripMenuItem
        '
        Me.MakeHorizontalLineToolStripMenuItem.Name = "MakeHorizontalLineToolStripMenuItem"
        resources.ApplyResources(Me.MakeHorizontalLineToolStripMenuItem, "MakeHorizontalLineToolStripMenuItem")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'BoldToolStripMenuItem
        '
        resources.ApplyResources(Me.BoldToolStripMenuItem, "BoldToolStripMenuItem")
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        '
        'ItalicToolStripMenuItem
        '
        resources.ApplyResources(Me.ItalicToolStripMenuItem, "ItalicToolStripMenuItem")
        Me.ItalicToolStripMenuItem.Name = "ItalicToolStripMenuItem"
        '
        'UnderlinedToolStripMenuItem
        '
        resources.ApplyResources(Me.UnderlinedToolStripMenuItem, "UnderlinedToolStripMenuItem")
        Me.UnderlinedToolStripMenuItem.Name = "UnderlinedToolStripMenuItem"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.WebsiteDToolStripMenuItem, Me.ToolStripSeparator9, Me.ReportBugsToolStripMenuItem, Me.SupportForumsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripSeparator6, Me.SystemInfoToolStripMenuItem, Me.ClipboardToolStripMenuItem, Me.ToolStripMenuItem10, Me.CheckForUpdatesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'WebsiteDToolStripMenuItem
        '
        Me.WebsiteDToolStripMenuItem.Name = "WebsiteDToolStripMenuItem"
        resources.ApplyResources(Me.WebsiteDToolStripMenuItem, "WebsiteDToolStripMenuItem")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'ReportBugsToolStripMenuItem
        '
        Me.ReportBugsToolStripMenuItem.Name = "ReportBugsToolStripMenuItem"
        resources.ApplyResources(Me.ReportBugsToolStripMenuItem, "ReportBugsToolStripMenuItem")
        '
        'SupportForumsToolStripMenuItem
        '
        Me.SupportForumsToolStripMenuItem.Name = "SupportForumsToolStripMenuItem"
        resources.ApplyResources(Me.SupportForumsToolStripMenuItem, "SupportForumsToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'SystemInfoToolStripMenuItem
        '
        Me.SystemInfoToolStripMenuItem.Name = "SystemInfoToolStripMenuItem"
        resources.ApplyResources(Me.SystemInfoToolStripMenuItem, "SystemInfoToolStripMenuItem")
        '
        'ClipboardToolStripMenuItem
        '
        Me.ClipboardToolStripMenuItem.Name = "ClipboardToolStripMenuItem"
        resources.ApplyResources(Me.ClipboardToolStripMenuItem, "ClipboardToolStripMenuItem")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = My.Resources.Resources.Import
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        resources.ApplyResources(Me.CheckForUpdatesToolStripMenuItem, "CheckForUpdatesToolStripMenuItem")
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'WebBrowser1
        '
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowCodeToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip2, "MenuStrip2")
        Me.MenuStrip2.Name = "MenuStrip2"
        '
        'ShowCodeToolStripMenuItem
        '
        Me.ShowCodeToolStripMenuItem.Name = "ShowCodeToolStripMenuItem"
        resources.ApplyResources(Me.ShowCodeToolStripMenuItem, "ShowCodeToolStripMenuItem")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 20
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "html"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "html"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.DefaultExt = "png"
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        resources.ApplyResources(Me.OpenFileDialog2, "OpenFileDialog2")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.CheckForUpdatesToolStripMenuItem1, Me.ToolStripSeparator2, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'CheckForUpdatesToolStripMenuItem1
        '
        Me.CheckForUpdatesToolStripMenuItem1.Name = "CheckForUpdatesToolStripMenuItem1"
        resources.ApplyResources(Me.CheckForUpdatesToolStripMenuItem1, "CheckForUpdatesToolStripMenuItem1")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        resources.ApplyResources(Me.ContextMenuStrip2, "ContextMenuStrip2")
        '
        'Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
