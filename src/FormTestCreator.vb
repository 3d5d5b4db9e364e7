Option Strict On
Option Explicit On 
Imports System.Data.OleDb
Imports System.Drawing.Image
Imports System.Drawing.Bitmap
Partial Public Class FormTestCreator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields declared WithEvents let methods bind to their events with a Handles clause. Assigning
    ''' a new control to one of these fields moves those handlers from the old control to the new
    ''' one.
    ''' </summary>
    Friend WithEvents PictureBoxTestPreview As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Because FormTestCreator is a Partial class, every field declared here is shared by all parts
    ''' of the class. A second declaration of the same name in any part fails to compile, and a name
    ''' that differs only by letter case still counts as the same name.
    ''' </summary>
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A docked Splitter resizes the control docked just before it in z-order. Changing the order
    ''' in which panels and splitters are added to a container changes which panel each splitter
    ''' drags.
    ''' </summary>
    Friend WithEvents Splitter59 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' A Splitter stops a drag where the control it resizes would shrink below MinSize, or where
    ''' the space left for the remaining area would fall below MinExtra. Both limits default to 25
    ''' pixels.
    ''' </summary>
    Friend WithEvents Splitter58 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' SplitterMoving is raised over and over during a drag, and SplitterMoved is raised once when
    ''' the drag ends. Work that should happen only for the final position belongs in a
    ''' SplitterMoved handler.
    ''' </summary>
    Friend WithEvents Splitter57 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' Edge-docked controls claim their edges from the back of the z-order forward, and a
    ''' Fill-docked control takes whatever space is left. A Fill panel placed behind its docked
    ''' siblings ends up partly covered by them.
    ''' </summary>
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Splitter56 As System.Windows.Forms.Splitter
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Splitter55 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter54 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a click does. Any handler bound to
    ''' this box therefore also runs while values are being loaded into the form.
    ''' </summary>
    Friend WithEvents CheckBoxTestUseSystemPicture As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter53 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter49 As System.Windows.Forms.Splitter
    Friend WithEvents PanelPrintOptions As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Image.FromFile keeps the image file open until the Image object is disposed. Assigning a new
    ''' Image to a PictureBox does not dispose the one it replaces.
    ''' </summary>
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The Dock side of a Splitter sets its direction. Top or Bottom makes it drag up and down, and
    ''' Left or Right makes it drag sideways.
    ''' </summary>
    Friend WithEvents SplitterStatus As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A StatusBar shows its own Text while ShowPanels is False. Once ShowPanels is True it shows
    ''' only the entries in its Panels collection, and the Text is not displayed.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' With UseMnemonic at its default of True, a single "&amp;" in a label's text is drawn as an
    ''' underline under the next character rather than shown. User-supplied text containing "&amp;"
    ''' needs it doubled to display literally.
    ''' </summary>
    Friend WithEvents LabelTestName As System.Windows.Forms.Label
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A TextBox returns an empty string from Text when it is empty, never Nothing. MaxLength,
    ''' 32767 by default, limits only what the user types, not what code assigns.
    ''' </summary>
    Friend WithEvents TextBoxTypeTestName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A MenuItem with child items raises Popup just before its submenu opens. That event is the
    ''' point at which child items can be enabled, disabled or checked to match the current state.
    ''' </summary>
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' With AutoCheck left on, radio buttons that share a parent container are mutually exclusive.
    ''' Moving one into another panel or group box takes it out of this set.
    ''' </summary>
    Friend WithEvents RadioButtonOptionMoveOn As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' When the user switches between radio buttons in one container, CheckedChanged is raised
    ''' twice: once for the button being cleared and once for the button being set. A handler has to
    ''' test Checked to tell these apart.
    ''' </summary>
    Friend WithEvents RadioButtonOptionDisplayCorrect As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonGoStraight As System.Windows.Forms.RadioButton
    Friend WithEvents PanelFurtherInstructionsBase As System.Windows.Forms.Panel
    Friend WithEvents PanelTestPictureFile As System.Windows.Forms.Panel
    ''' <summary>
    ''' Font is an ambient property, so child controls that never set their own Font use their
    ''' parent's. Changing this panel's Font changes every such child inside it.
    ''' </summary>
    Friend WithEvents PanelQFont As System.Windows.Forms.Panel
    Friend WithEvents TextBoxTestPicture As System.Windows.Forms.TextBox
    ''' <summary>
    ''' If ThreeState is True, Checked reads True for both the Checked and the Indeterminate states.
    ''' Only CheckState tells those two apart.
    ''' </summary>
    Friend WithEvents CheckBoxShowPrescriptionPad As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' With AutoSize on, a label grows to fit its text. With AutoSize off, text longer than the
    ''' label's bounds is clipped.
    ''' </summary>
    Friend WithEvents LabelQHeading As System.Windows.Forms.Label
    Friend WithEvents CheckBoxShowDoseOnBottle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowScores As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowAnimationOnCorrect As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAllowPass As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowMe As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCalculator As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTitle As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents CheckBoxShowSplash As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter61 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' A LinkLabel reports clicks on its link area through LinkClicked. LinkVisited is not set
    ''' automatically, so the link changes colour only after code sets it.
    ''' </summary>
    Friend WithEvents LinkLabelPreviewSplash As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelQDescription As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    ''' <summary>
    ''' TextChanged is raised on every keystroke and again whenever code assigns Text. A handler on
    ''' it therefore runs many times while text is being typed.
    ''' </summary>
    Friend WithEvents TextBoxQuestionPrefix As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSplashShowPicture As System.Windows.Forms.CheckBox
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Splitter40 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' With SizeMode left at Normal, an image larger than the box is clipped at the top-left
    ''' corner. Zoom scales the image to fit while keeping its aspect ratio, and StretchImage scales
    ''' it without keeping the ratio.
    ''' </summary>
    Friend WithEvents PictureBoxSplashPicture As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Splitter42 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter62 As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxSplashPicture As System.Windows.Forms.TextBox
    Friend WithEvents LabelQQuestionHeading As System.Windows.Forms.Label
    Friend WithEvents TextBoxSuffix As System.Windows.Forms.TextBox
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents CheckBoxCarriage As System.Windows.Forms.CheckBox
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents LabelQQuestionText As System.Windows.Forms.Label
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' Hiding a TabPage, or setting its Visible to False, does not remove its tab header. A page
    ''' only disappears from the strip when it is removed from its TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Splitter52 As System.Windows.Forms.Splitter
    Friend WithEvents LabelQAnswer As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The values chosen in a common dialog are meaningful only when ShowDialog returns
    ''' DialogResult.OK. On Cancel the dialog's properties keep their earlier values.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Splitter63 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' The colours a user defines in the dialog are kept in CustomColors on this instance. They are
    ''' offered again the next time the same dialog is shown.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Splitter46 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' A Button raises Click for a mouse click and for Space or Enter while it has focus. It also
    ''' raises Click when it is the form's AcceptButton and Enter is pressed elsewhere on the form.
    ''' </summary>
    Friend WithEvents ButtonGeneratePrintReady As System.Windows.Forms.Button
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBoxDescription As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSplashLinkText As System.Windows.Forms.TextBox
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxQuestions As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter64 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter65 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter66 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter67 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter47 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter68 As System.Windows.Forms.Splitter
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Splitter48 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' Despite its name this field is a ComboBox, so code that uses it must work through ComboBox
    ''' members and events.
    ''' </summary>
    Friend WithEvents ListBoxMultichoiceLabel As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSplashLinkURL As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TabControl with no pages reports SelectedIndex as -1 and SelectedTab as Nothing. Code that
    ''' reads the current page has to allow for that case.
    ''' </summary>
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxShowAnswerKey As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Splitter43 As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxSplashButton As System.Windows.Forms.TextBox
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxQHelp As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Splitter41 As System.Windows.Forms.Splitter
    Friend WithEvents SplitterSplash1 As System.Windows.Forms.Splitter
    Friend WithEvents SplitterSplash3 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter50 As System.Windows.Forms.Splitter
    Friend WithEvents PanelSplashBase As System.Windows.Forms.Panel
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' When a container is disabled, every control inside it reads Enabled as False and stops
    ''' taking input, whatever its own Enabled setting. Re-enabling the container restores each
    ''' child's own setting.
    ''' </summary>
    Friend WithEvents GroupBoxLogIn As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItemSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemNew As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter45 As System.Windows.Forms.Splitter
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Splitter44 As System.Windows.Forms.Splitter
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxNul As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSplashFurtherInstructions As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter37 As System.Windows.Forms.Splitter
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonEditQuestion As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents ButtonAddQuestion As System.Windows.Forms.Button
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter
    Friend WithEvents ButtonTestDeleteQuestion As System.Windows.Forms.Button
    Friend WithEvents Panelmulti As System.Windows.Forms.Panel
    ''' <summary>
    ''' SelectedItems is empty when nothing is selected, so taking its first entry without checking
    ''' Count throws. Moving the selection raises SelectedIndexChanged once for the deselection and
    ''' again for the new selection.
    ''' </summary>
    Friend WithEvents ListViewTest As System.Windows.Forms.ListView
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter36 As System.Windows.Forms.Splitter
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PanelAnswer As System.Windows.Forms.Panel
    Friend WithEvents Splitter35 As System.Windows.Forms.Splitter
    Friend WithEvents PanelQuestionNav As System.Windows.Forms.Panel
    Friend WithEvents LabelQuestionStatus As System.Windows.Forms.Label
    Friend WithEvents Splitter34 As System.Windows.Forms.Splitter
    Friend WithEvents PictureBoxPreview As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A PictureBox cannot take keyboard focus. Its Click event can only come from the mouse, so an
    ''' action bound to it cannot be reached from the keyboard.
    ''' </summary>
    Friend WithEvents SelectPicForward As System.Windows.Forms.PictureBox
    Friend WithEvents SelectPicBack As System.Windows.Forms.PictureBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Splitter33 As System.Windows.Forms.Splitter
    Friend WithEvents CheckBoxSystemPic As System.Windows.Forms.CheckBox
    Friend WithEvents Splitter28 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' A HelpProvider attaches help to each control separately, through SetHelpString or
    ''' HelpNamespace. Pressing F1 shows the help attached to whichever control has focus.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Splitter32 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter27 As System.Windows.Forms.Splitter
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxPicture As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter26 As System.Windows.Forms.Splitter
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxPicture As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter18 As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxBottleName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBottleDose As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxBottle As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter31 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A form shows only the MainMenu assigned to its Menu property. This field and MainMenu are
    ''' separate menus, and only one can be visible at a time.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Splitter30 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter29 As System.Windows.Forms.Splitter
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Splitter16 As System.Windows.Forms.Splitter
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents TabPageBottle As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxPadAdditional As System.Windows.Forms.TextBox
    Friend WithEvents Splitter25 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter24 As System.Windows.Forms.Splitter
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Splitter23 As System.Windows.Forms.Splitter
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxPadRoute As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndexChanged is raised when code changes the selected page as well as when the user
    ''' clicks a tab. A handler on it therefore also runs during programmatic page switches.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Splitter22 As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxPadDose As System.Windows.Forms.TextBox
    Friend WithEvents Splitter21 As System.Windows.Forms.Splitter
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter20 As System.Windows.Forms.Splitter
    Friend WithEvents TextBoxPadDrug As System.Windows.Forms.TextBox
    Friend WithEvents Splitter19 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBoxPad As System.Windows.Forms.GroupBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents TabPagePad As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxShowPad As System.Windows.Forms.CheckBox
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter15 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter17 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' The order of pages in TabPages is both their tab order on screen and their index. Reordering
    ''' the pages changes the number any SelectedIndex comparison refers to.
    ''' </summary>
    Friend WithEvents TabControlFeatures As System.Windows.Forms.TabControl
    Friend WithEvents TabPagefeatures As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelMakeMultiAnswer As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' In Details view a ListView shows nothing useful until Columns are defined. SubItems(0) is
    ''' the item's own text, so the second column is SubItems(1).
    ''' </summary>
    Friend WithEvents ListViewMulti As System.Windows.Forms.ListView
    Friend WithEvents Splitter14 As System.Windows.Forms.Splitter
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents ButtonAddMulti As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ButtonDeleteMulti As System.Windows.Forms.Button
    Friend WithEvents ButtonClearMulti As System.Windows.Forms.Button
    Friend WithEvents TextBoxMulti As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter13 As System.Windows.Forms.Splitter
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ButtonClearAll As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TabControlHelp As System.Windows.Forms.TabControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Controls refer to ImageList pictures by index. Inserting, removing or reordering images
    ''' changes the picture that every existing ImageIndex points to.
    ''' </summary>
    Friend WithEvents ImageListTick As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxHelp2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonClearHelp2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonClearHelp1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter12 As System.Windows.Forms.Splitter
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Splitter11 As System.Windows.Forms.Splitter
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents PanelPropBaseBottom As System.Windows.Forms.Panel
    Friend WithEvents TabPageHelp2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPageHelp1 As System.Windows.Forms.TabPage
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteAnswer As System.Windows.Forms.Button
    Friend WithEvents ButtonAddAnswer As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxAnswer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Removing an item by index moves every later item down by one position. A loop that deletes
    ''' several items must therefore work from the last index to the first, or it will skip items.
    ''' </summary>
    Friend WithEvents ListViewAnswer As System.Windows.Forms.ListView
    Friend WithEvents LabelQuestionDescription As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Splitter10 As System.Windows.Forms.Splitter
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Splitter9 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' In a multiline TextBox, Text separates lines with a carriage return followed by a line feed.
    ''' Lines returns a fresh array each time it is read, so editing that array does not change the
    ''' box.
    ''' </summary>
    Friend WithEvents TextBoxQuestion As System.Windows.Forms.TextBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents TabPageAnswer As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSplashInstructions As System.Windows.Forms.TextBox
    Friend WithEvents TabControlSolution As System.Windows.Forms.TabControl
    Friend WithEvents TextBoxSplashHeading As System.Windows.Forms.TextBox
    Friend WithEvents ButtonGenerateQuestion As System.Windows.Forms.Button
    Friend WithEvents PanelSplashInstructions As System.Windows.Forms.Panel
    Friend WithEvents TabControlQuestion As System.Windows.Forms.TabControl
    Friend WithEvents SplashButton As System.Windows.Forms.Button
    Friend WithEvents ButtonClearQuestion As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelSplash As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPageMultiChoice As System.Windows.Forms.TabPage
    Friend WithEvents PanelSplashNavigate As System.Windows.Forms.Panel
    Friend WithEvents TabStandard As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelSplashHeading As System.Windows.Forms.Panel
    ''' <summary>
    ''' A form shows a MainMenu only once it is assigned to the form's Menu property. Setting Menu
    ''' to Nothing removes the menu bar completely.
    ''' </summary>
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents SplitterSplash2 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' SelectedNode is Nothing until a node is selected. Nodes holds only the top level of the
    ''' tree, and deeper nodes are reached through each node's own Nodes collection.
    ''' </summary>
    Friend WithEvents TreeViewGenerate As System.Windows.Forms.TreeView
    Friend WithEvents SplashPicture As System.Windows.Forms.PictureBox
    Friend WithEvents TabPageTestQuestions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelSplashPicture As System.Windows.Forms.Panel
    Friend WithEvents TabPageGenerate As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelSplash As System.Windows.Forms.Panel
    Friend WithEvents TabControlGenerateQuestion As System.Windows.Forms.TabControl
    Friend WithEvents Splitter38 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' Visual Basic names are not case-sensitive, so any casing of this name refers to this same
    ''' field. No other field can differ from it only by the case of its letters.
    ''' </summary>
    Friend WithEvents PanelPROPbASETop As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Splitter39 As System.Windows.Forms.Splitter
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Splitter51 As System.Windows.Forms.Splitter
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Check boxes are never mutually exclusive, even when they share a container. Each one keeps
    ''' its own state independently of the others around it.
    ''' </summary>
    Friend WithEvents OptionCheckBoxStandAlone As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheckBoxShowInMenu As System.Windows.Forms.CheckBox
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Splitter60 As System.Windows.Forms.Splitter
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxHelpLink As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxGames As System.Windows.Forms.CheckBox
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel12 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel13 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxLoginAdditionalInstructions As System.Windows.Forms.TextBox
    Friend WithEvents Splitter71 As System.Windows.Forms.Splitter
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Splitter72 As System.Windows.Forms.Splitter
    ''' <summary>
    ''' Same rule as ImageListTick: images are addressed by position, so keep the order stable.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents ButtonAddPrompt As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonDeletePrompt As System.Windows.Forms.Button
    Friend WithEvents TextBoxPrompt As System.Windows.Forms.TextBox
    Friend WithEvents Splitter70 As System.Windows.Forms.Splitter
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' FocusedItem is the item holding the keyboard focus rectangle, which can differ from the
    ''' items in SelectedItems. It can also remain set when nothing is selected.
    ''' </summary>
    Friend WithEvents ListViewPrompt As System.Windows.Forms.ListView
    Friend WithEvents Splitter69 As System.Windows.Forms.Splitter
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabelPreviewLogin As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBoxIncorporateLoginIntoSplash As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxHelp As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRequireLogin As System.Windows.Forms.CheckBox
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Splitter73 As System.Windows.Forms.Splitter
    Friend WithEvents GroupBoxLoginOptionspletion As System.Windows.Forms.GroupBox
    Friend WithEvents Splitter74 As System.Windows.Forms.Splitter
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Along with RadioButtonTestGoToMainMenu, this button is exclusive only with other radio
    ''' buttons in the same container.
    ''' </summary>
    Friend WithEvents RadioButtonTestGoToExit As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButtonTestGoToMainMenu As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxTestShowResults As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxRequireAllFieldsToBeCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CheckBoxHideOptions As System.Windows.Forms.CheckBox
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Splitter75 As System.Windows.Forms.Splitter
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxLogName As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxLog As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A single ToolTip can serve many controls, with the text set for each control through
    ''' SetToolTip. Setting Active to False silences all of those tips at once.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' With Appearance set to Button, a CheckBox is drawn as a toggle button. It still reports its
    ''' state through Checked and CheckedChanged.
    ''' </summary>
    Friend WithEvents CheckBoxLock As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' One dialog instance is reused, so FileName and InitialDirectory carry over from the previous
    ''' ShowDialog call unless they are reset first.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Splitter76 As System.Windows.Forms.Splitter
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAuthorInfo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelLogin As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolBar raises a single ButtonClick event for all of its buttons. The handler tells which
    ''' button was pressed from e.Button, by comparing it with the button fields or by reading the
    ''' button's Tag.
    ''' </summary>
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonClear As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonFile As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A ToolBarButton whose Style is ToggleButton keeps its pressed state in Pushed. A Separator
    ''' button never raises ButtonClick.
    ''' </summary>
    Friend WithEvents ToolBarButtonPrintPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPaste As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' This is declared as RichTextBoxEx rather than the framework RichTextBox, so only members
    ''' that RichTextBoxEx exposes are available through this field.
    ''' </summary>
    Friend WithEvents RichTextBoxTest As RichTextBoxEx
    ''' <summary>
    ''' Like OpenFileDialog1, this instance keeps its last FileName between uses.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' PrintPreviewDialog renders pages by running this document's PrintPage handler, the same
    ''' handler used by a real print. Any per-job state such as a page position must be reset before
    ''' each run, or the second run starts where the first one stopped.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' PrintDialog and PageSetupDialog work on the PrintDocument given in their Document property.
    ''' Settings chosen there apply only if that property points at PrintDocument1.
    ''' </summary>
    Friend WithEvents printDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Before ShowDialog, this dialog needs its Document or its PageSettings set, or the call
    ''' throws ArgumentException. Margins and paper chosen in it are written into that PageSettings
    ''' object.
    ''' </summary>
    Friend WithEvents pageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' Each time the preview is shown, the full print job of its Document runs to build the preview
    ''' pages. Everything the PrintPage handler reads must already hold its final values before the
    ''' dialog opens.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' Every image in an ImageList is scaled to the list's ImageSize, which is 16 by 16 by default.
    ''' Larger pictures added to it are shrunk rather than shown at full size.
    ''' </summary>
    Friend WithEvents ImageListText As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Each button's ImageIndex is looked up in the ImageList assigned to this ToolBar. If no list
    ''' is assigned, the buttons show no pictures.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' Because ButtonClick is raised on the ToolBar as a whole, this button's own fields and Tag
    ''' are the only way a handler can tell it apart from its siblings.
    ''' </summary>
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' A MenuItem whose Text is a single "-" is drawn as a separator line rather than as a
    ''' selectable item.
    ''' </summary>
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' When AcceptsReturn is False on a multiline box, pressing Enter triggers the form's
    ''' AcceptButton, if one is set, instead of starting a new line. Ctrl+Enter still inserts a line
    ''' break.
    ''' </summary>
    Friend WithEvents TextBoxTestDescription As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Components added to this container are disposed when the container itself is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every object field, this one holds Nothing until something is assigned to it. Reading
    ''' any of its members before then throws NullReferenceException.
    ''' </summary>
    Private cqOptions As Options
    ''' <summary>
    ''' Like cqOptions, this field is Nothing until assigned, so any member access before that
    ''' throws NullReferenceException.
    ''' </summary>
    Private cqQuestionType As questtypeEx
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. In Visual Basic, "=" treats Nothing
    ''' and "" as equal, but calling a member such as Length on Nothing throws a
    ''' NullReferenceException.
    ''' </summary>
    Private cqFileName As String
    ''' <summary>
    ''' This field and SplashDefault are separate references. Assigning one to the other makes both
    ''' names point at the same SplashScreen object rather than copying it.
    ''' </summary>
    Private cqSplash As SplashScreen
    ''' <summary>
    ''' Because it is an object reference, an assignment such as cqSplash = SplashDefault shares
    ''' this object, so changes made through either field show in both.
    ''' </summary>
    Private SplashDefault As SplashScreen
    ''' <summary>
    ''' Nothing ties this field to cqFileName. Each holds only what was last assigned to it, so the
    ''' two agree only if they are set together.
    ''' </summary>
    Private cqFileNameOnly As String
    ''' <summary>
    ''' Being a form field, this value persists between events and print runs. It keeps whatever was
    ''' last stored in it until code sets it again.
    ''' </summary>
    Private m_nFirstCharOnPage As Integer
    
End Class
