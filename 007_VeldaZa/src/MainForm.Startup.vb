Imports licX
Imports System.IO
Imports System.CodeDom.Compiler
Imports System.Web.HttpUtility
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Management
Imports System.Web.UI
Imports System.Web
Imports System.ServiceProcess
Imports System.Drawing.Printing
Imports System.Xml.XPath
Imports System.Security.Cryptography
Imports Syncfusion.Windows.Forms.Grid
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinToolbars
Imports System.Web.Mail
Imports mshtml
Imports DHTMLEDLib
Imports Syncfusion.Windows.Forms.Edit
Imports stdole
Imports Microsoft.JScript
Imports NineRays.Windows.Forms
Imports Parsing
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports System.Xml.Schema
Imports Scripting
Imports Compona.Windows.Forms
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports System.Security.Principal
Imports NineRays.Windows.Forms.Alvas
Imports Comzept.Genesis.NetRix.Editor
Imports Comzept.Genesis.NetRix.Interfaces
Imports Comzept.Genesis.NetRix.Interfaces.Tables
Imports Comzept.Genesis.NetRix.Interfaces.Editor
Imports Comzept.Genesis.NetRix.CodeDomReader
Imports Syncfusion.Windows.Forms.Edit.Implementation
Imports Comzept.Genesis.NetRix.UI
Imports Syncfusion.Windows.Forms.Edit.Enums
Imports Infragistics.Win.UltraWinTabs

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend mFso As New Scripting.FileSystemObject
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' These child-form instances are created when MainForm is constructed, before any of them
    ''' is shown; TheHandler does not use Child and makes its own EditDocument for each file it
    ''' opens.
    ''' </summary>
    Dim Child As New EditDocument
    Dim DChild As New DownHTML
    Dim ActiveDHTML As New DHTML
    Dim DHTMLChild As New DHTML
    ''' <summary>
    ''' Each script type gets one fixed temporary file name, built by appending a relative
    ''' suffix onto the program's folder and a separator, so every run of the same type reuses the
    ''' same file name.
    ''' </summary>
    Dim MY_VBS As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.vbs"
    Dim MY_JS As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.js"
    Dim MY_HTML As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.html"
    Dim MY_BAT As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.bat"
    Dim MY_VBX As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.vbx"
    Dim MY_JSX As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.jsx"
    Dim MY_CSX As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.csx"
    Dim MY_VJX As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.vjx"
    Dim MY_PSF As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.psf"
    Dim MY_NCS As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.ncs"
    Dim MY_NVB As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.nvb"
    Dim MY_NJS As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.njs"
    Dim MY_KIX As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.kix"
    Dim MY_PHP As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.php"
    Dim MY_REXX As String = AppDomain.CurrentDomain.BaseDirectory + Path.DirectorySeparatorChar + ".\bin\Temp\test.rexx"
    Dim OFD As New OpenFileDialog
    Dim SFD As New SaveFileDialog
    Dim Appath As String = AppDomain.CurrentDomain.BaseDirectory & Path.DirectorySeparatorChar
    Dim filepath As String = Path.GetFileName(Tempfile)
    Dim curfile As String = Path.GetFileName(curfile)
    Dim CurDir As String = Environment.CurrentDirectory
    Dim BChild As New Browser
#End Region
#Region " Global Declarations/Functions "

    Dim Nwindow As Integer = 1
    Dim Rwindow As Integer = 1
    Dim Macro As Integer = 1
    Dim frmMain As New frmMain
    Dim CPath As String = "C:\"
    ''' <summary>
    ''' The current time is converted to a string once, when the form is created, and is not
    ''' refreshed later.
    ''' </summary>
    Dim CurDate As String = Date.Now
    ''' <summary>
    ''' The HKEY_CURRENT_USER root key, which RFC.Restore reads the recent-file list from during
    ''' Load.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Registry.CurrentUser
    Dim PersistenceStoreName As String = progName
    ''' <summary>
    ''' These relative paths resolve against the process's current directory at the time they
    ''' are used, not against the startup folder.
    ''' </summary>
    Dim SynPath As String = ".\bin\Syntax\"
    Dim SynPathAC As String = ".\bin\Syntax\AC\"
    ''' <summary>
    ''' loadAssembly has a parameter with the same name, which hides this field inside that
    ''' method, so assignments there change only the parameter.
    ''' </summary>
    Dim sAssemblyLocation As String = ""
    Dim ofdAssemblies As New OpenFileDialog
#End Region
#Region " Form Variable Declarations "

    Dim RFC As New RecentFiles
    ''' <summary>
    ''' With this initial value, Load takes the ShowMDFIChild branch unless something sets it to
    ''' False before Load runs.
    ''' </summary>
    Dim RegStartValue As Boolean = True
    ''' <summary>
    ''' The same folder that Load assigns to currentDirectory and passes to
    ''' LoadFilesInDirectory.
    ''' </summary>
    Dim MyCodeFolder As String = Appath + ".\bin\Code"

#End Region

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The saved docking layout is restored before PersistState is switched on below.
        DockingManager1.LoadDockState()
        ' The setter attaches the tabbedMDIManager created in New, so child windows opened
        ' later in Load already appear as tabs.
        TabbedMDIOn = True
        PopupControlMyCode.Visible = False
        currentDirectory = Appath + ".\bin\Code"
        AutoStatus = "   AutoCase: Off"
        MenuItem194.Checked = False
        ' Fills the file list from the code folder at startup.
        LoadFilesInDirectory(MyCodeFolder)
        ActiveURL = Appath + ".\bin\Help\index.html"
        GetSyntaxType()
        ' With persistence on, the docking and command bar layouts are stored so LoadDockState
        ' can restore them on the next start.
        DockingManager1.PersistState = True
        CommandBarController1.PersistState = True
        ' The recent-file list is restored from the registry before the menu is built, so the
        ' menu shows the entries saved earlier.
        RFC.Restore(regKey)
        RFC.ShowNumbers = False
        ' Every menu item built here is wired to TheHandler, which treats the item's Text as
        ' the file path, so the items must carry the bare path.
        RFC.BuildMenu(Me.MenuItemRecentFiles, New EventHandler(AddressOf TheHandler))
        If RegStartValue = False Then
            ShowBrowser()
        Else
            ShowMDFIChild()
        End If
    End Sub
    ''' <summary>
    ''' Opens a recent-file menu entry in a new EditDocument child window, or reports that the
    ''' file is gone if the path no longer exists.
    ''' </summary>
    Public Sub TheHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SelectedPath As String = CType(sender, MenuItem).Text
        If System.IO.File.Exists(SelectedPath) Then
            ' From here on, any runtime error is skipped and execution continues with the next
            ' statement; a failed read is checked through Err before any child window is made.
            On Error Resume Next
            LSText = "Document Loading"
            ' The second argument turns on byte-order-mark detection, so Unicode files with a
            ' BOM are decoded correctly and files without one are read as UTF-8.
            Err.Clear()
            Dim r As IO.StreamReader = New IO.StreamReader(SelectedPath, True)
            Dim FileText As String = If(Err.Number = 0, r.ReadToEnd(), "")
            If Err.Number <> 0 Then
                MsgBox("File (" & SelectedPath & ") could not be read: " & Err.Description)
                If r IsNot Nothing Then r.Close()
                Exit Sub
            End If
            Dim NewNetrixChild As New EditDocument
            NewNetrixChild.MdiParent = Me
            NewNetrixChild.SyntaxDocument1.Text = FileText
            NewNetrixChild.filename = SelectedPath
            NewNetrixChild.Show()
            ' The reader is closed only after the child is shown, so the file stays open until
            ' this point.
            r.Close()
            r = Nothing
            NewNetrixChild.SyntaxBoxControl1.Focus()
            ' Stores the opened path in the shared OFD dialog before OFX runs.
            OFD.FileName = SelectedPath
            OFX()
        Else
            MsgBox("File (" & SelectedPath & ") no longer not exists!")
        End If
    End Sub

    Public Property TabbedMDIOn() As Boolean
        Set(ByVal Value As Boolean)
            ' Xor makes the setter act only when the value actually changes: with tabWindowsOn
            ' False, setting True gives False Xor True = True and attaches; setting True again
            ' gives True Xor True = False and does nothing, which avoids attaching twice.
            If tabWindowsOn Xor Value Then
                tabWindowsOn = Value
                If tabWindowsOn Then
                    Me.tabbedMDIManager.AttachToMdiContainer(Me)
                    Me.tabbedMDIManager.ThemesEnabled = False
                    Me.tabbedMDIManager.AllowTabGroupCustomizing = True
                    Me.tabbedMDIManager.UseIconsInTabs = True
                Else
                    ' Detaching returns the child windows to plain MDI layout.
                    Me.tabbedMDIManager.DetachFromMdiContainer(Me, False)
                End If
            End If
        End Set
        Get
            Return tabWindowsOn
        End Get
    End Property
    ''' <summary>
    ''' Designer components are created first, then the tab manager, which is only attached
    ''' later when Load sets TabbedMDIOn.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        SyntaxBoxControl1.Document = SyntaxDocument1
        Me.tabbedMDIManager = New Syncfusion.Windows.Forms.Tools.TabbedMDIManager
        ' Links the tab manager to MenuItem5, which is used as its window-list menu.
        Me.tabbedMDIManager.MdiListMenuItem = Me.MenuItem5
        ' LicenseManager.Validate throws a LicenseException if no valid license can be granted
        ' for this form type, which stops construction at this point.
        LicenseManager.Validate(Me.GetType, Me)

        ' Starts the syntax tree fully expanded.
        Me.UltraTreeSyntax.ExpandAll()
        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are disposed only on an explicit Dispose call, not during
        ' finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Loads an assembly from a file path and shows its types through updateModuleTypes;
    ''' MenuItem3 is enabled only when loading succeeds.
    ''' </summary>
    Private Sub loadAssembly(ByVal sAssemblyLocation As String)
        Try
            ' The title is set before loading, so it still names the path after a failed load.
            Me.Text = "Assembly: " & sAssemblyLocation
            aAssembly = System.Reflection.Assembly.LoadFrom(sAssemblyLocation)
            ' GetTypes can throw when some types cannot be loaded, and that case lands in the
            ' same Catch block as a file that is not an assembly.
            updateModuleTypes(aAssembly.GetTypes)
            MenuItem3.Enabled = True
        Catch
            ' Any failure (missing file, bad image or type-load error) disables MenuItem3 and
            ' shows the same message box.
            MenuItem3.Enabled = False
            MessageBox.Show(sAssemblyLocation & " is not an assembly. ", progName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            sAssemblyLocation = ""
        End Try
    End Sub

End Class
