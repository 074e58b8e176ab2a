<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls. WithEvents attaches any Sub
    ''' whose Handles clause names a field to the object the field currently holds, moves it to the
    ''' new object when the field is reassigned, and delivers nothing while the field is Nothing.
    ''' </summary>
    Friend WithEvents btnBlendedSophos As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughSophos As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' RadioButton exclusivity is per parent container, so a scanner's Min, Blended and Thorough
    ''' choices stay independent of another scanner's only while each set sits in its own GroupBox.
    ''' </summary>
    Friend WithEvents boxPanda As System.Windows.Forms.GroupBox
    Friend WithEvents btnThoroughPanda As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedPanda As System.Windows.Forms.RadioButton
    Friend WithEvents btnMinPanda As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' bxAviraAntivir and bxVba32 use the bx prefix where boxPanda uses box, so code must spell
    ''' each name exactly as declared.
    ''' </summary>
    Friend WithEvents bxAviraAntivir As System.Windows.Forms.GroupBox
    Friend WithEvents btnThoroughAviraAntivir As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedAviraAntivir As System.Windows.Forms.RadioButton
    Friend WithEvents btnMinAviraAntivir As System.Windows.Forms.RadioButton
    Friend WithEvents bxVba32 As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinVba32 As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedVba32 As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughVba32 As System.Windows.Forms.RadioButton
    Friend WithEvents boxApps As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Tab pages here carry both tp and pg prefixes, and handlers must refer to each page by its
    ''' declared name.
    ''' </summary>
    Friend WithEvents tcApplications As System.Windows.Forms.TabControl
    Friend WithEvents tpPortable As System.Windows.Forms.TabPage
    Friend WithEvents tpInstalled As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Unlike the chk-named RadioButtons, this is a CheckBox, so it toggles on each click
    ''' regardless of any other control.
    ''' </summary>
    Friend WithEvents chkRemoveInfections As System.Windows.Forms.CheckBox
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents bxTaggedDrive As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Code wanting the link's own click on a LinkLabel should handle LinkClicked, which fires for
    ''' clicks on the link area.
    ''' </summary>
    Friend WithEvents lblTagDrive As System.Windows.Forms.LinkLabel
    Friend WithEvents txtTaggedDrive As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite the chk prefix these are RadioButtons: checking one unchecks the others in the same
    ''' container, and clicking a checked one does not clear it.
    ''' </summary>
    Friend WithEvents chkTagDrive As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' If chkUpdates shares a container with chkTagDrive, checking either one clears the other, so
    ''' at most one of them reads Checked at a time.
    ''' </summary>
    Friend WithEvents chkUpdates As System.Windows.Forms.RadioButton
    Friend WithEvents lblTools As System.Windows.Forms.Label
    Friend WithEvents picTools As System.Windows.Forms.PictureBox
    Friend WithEvents pgTools As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnFixes As System.Windows.Forms.Panel
    Friend WithEvents lblFixes As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Inside namespace AVERT, AVERTWizard and AVERT.AVERTWizard name the same type, so AvertWizard
    ''' and AvertWizard1 are two separate instances of one wizard control.
    ''' </summary>
    Friend WithEvents AvertWizard1 As AVERT.AVERTWizard
    Friend WithEvents pgFixes As System.Windows.Forms.TabPage
    Friend WithEvents pgART As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnART As System.Windows.Forms.Panel
    Friend WithEvents lblART As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each lblFix_ field and lblDelete is a LinkLabel, so its action belongs in a LinkClicked
    ''' handler rather than in Click.
    ''' </summary>
    Friend WithEvents lblDelete As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' ColumnHeader1 is the only column field declared alongside lvwReg.
    ''' </summary>
    Friend WithEvents lvwReg As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents pgStartup As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnStartup As System.Windows.Forms.Panel
    Friend WithEvents lblStartup As System.Windows.Forms.Label
    ''' <summary>
    ''' btnCommit and btnImport raise Click, including when activated from the keyboard while
    ''' focused.
    ''' </summary>
    Friend WithEvents btnCommit As System.Windows.Forms.Button
    ''' <summary>
    ''' ColumnHeader10 through ColumnHeader13 are four column fields. In a ListView, SubItems(0) is
    ''' the item's own text and each later subitem fills the next column by index, so rows must be
    ''' built in column order.
    ''' </summary>
    Friend WithEvents lvwStartupItems As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A ListView item pointing into an ImageList by numeric ImageIndex shows whichever image sits
    ''' at that position, so reordering imgStartup changes the pictures of existing items.
    ''' </summary>
    Friend WithEvents imgStartup As System.Windows.Forms.ImageList
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblFix_SysTools As System.Windows.Forms.LinkLabel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblFix_WinHosts As System.Windows.Forms.LinkLabel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblFix_Proxy As System.Windows.Forms.LinkLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' ColumnHeader24, ColumnHeader25 and ColumnHeader26 are declared together here, and their
    ''' numbers say nothing about their order in any list.
    ''' </summary>
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' imgApps follows the same index rule as imgStartup for any items that refer to it by
    ''' position.
    ''' </summary>
    Friend WithEvents imgApps As System.Windows.Forms.ImageList
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUpdate As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Panel8 is a plain container, and controls placed in it move and hide with it.
    ''' </summary>
    Friend WithEvents Panel8 As System.Windows.Forms.Panel

    ''' <summary>
    ''' A class-level Dim is Private, and without WithEvents the events of these two objects cannot
    ''' be handled through Handles clauses; handlers for them would need AddHandler.
    ''' </summary>
    Dim StartUpLoad As ralvelin_startup

End Class
