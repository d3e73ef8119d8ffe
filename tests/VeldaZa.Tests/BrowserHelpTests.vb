Imports System.ComponentModel
Imports System.Net

''' <summary>
''' The preview of the document in the internal browser and the external one, the browser
''' toolbar, the help tree, web site, purchase, About and Register, from the main window.
''' </summary>
Public Class BrowserHelpTests

    Private Shared Function Page(browser As VeldaZa.Browser) As String
        Return CType(Member(browser, "AxWebBrowser"), Control).Controls(0).Text
    End Function

    <Fact>
    Public Sub PreviewShowsTheDocumentInTheInternalBrowserAndHandsItToTheExternalOne()
        Using ui As New AnsweringWindow
            Dim opened As String = ui.FakeOpener()
            Member(ui.Form.ActiveMdiChild, "SyntaxDocument1").Text = "<html><body><h1>Preview me</h1></body></html>"

            ui.Menu(ui.Form, "MenuItem92")
            Dim browser As VeldaZa.Browser = ui.Form.ActiveMdiChild
            Assert.True(WaitFor(Function() Page(browser) = "Preview me"))

            ui.Form.MdiChildren.OfType(Of VeldaZa.EditDocument)().First().Activate()
            ui.Menu(ui.Form, "MenuItem88")
            Assert.True(WaitFor(Function() File.Exists(opened) AndAlso New FileInfo(opened).Length > 0))
            Dim shown As String = File.ReadAllText(opened).Trim()
            Assert.Equal(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Temp", "test.html"), Path.GetFullPath(shown))
            Assert.Contains("<h1>Preview me</h1>", File.ReadAllText(shown))
        End Using
    End Sub

    <Fact>
    Public Sub BrowserToolbarGoesBackForwardHomeRefreshesAndStops()
        Using ui As New AnsweringWindow, web As New LocalWeb
            Dim address As ComboBox = Member(ui.Form, "ComboBoxNav")
            ui.Menu(ui.Form, "MenuItem140")
            address.Text = web.Url & "one"
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonGo")
            Dim browser As VeldaZa.Browser = ui.Child(Of VeldaZa.Browser)()
            Assert.True(WaitFor(Function() Page(browser).Contains("Page /one")))
            address.Text = web.Url & "two"
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonGo")
            Assert.True(WaitFor(Function() Page(browser).Contains("Page /two")))
            Assert.Equal({web.Url & "one", web.Url & "two"}, address.Items.Cast(Of String)().ToArray())

            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonBack")
            Assert.True(WaitFor(Function() Page(browser).Contains("Page /one")))
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonForward")
            Assert.True(WaitFor(Function() Page(browser).Contains("Page /two")))
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonHome")
            Assert.True(WaitFor(Function() Page(browser).Contains("Page /one")))
            Dim asked As Integer = web.Requests.Count
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonRefresh")
            Assert.True(WaitFor(Function() web.Requests.Count = asked + 1))

            address.Text = web.Url & "slow"
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonGo")
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonStop")
            Threading.Thread.Sleep(1300)
            Application.DoEvents()
            Assert.Contains("Page /one", Page(browser))
        End Using
    End Sub

    <Fact>
    Public Sub AnAddressTooShortToBeAUrlIsRefused()
        Using ui As New AnsweringWindow
            ui.Menu(ui.Form, "MenuItem92")
            Dim address As ComboBox = Member(ui.Form, "ComboBoxNav")
            address.Text = "localhost/a"
            ui.Answer("OK")
            ui.Tool(ui.Form, "ToolBarBrowse", "ToolBarButtonGo")
            Assert.Equal({"The Specified URL Does Not Appear to be Valid"}, ui.Messages)
            Assert.Empty(address.Items)
        End Using
    End Sub

    <Fact>
    Public Sub HelpTreeShowsItsLocalPagesAndWebAddresses()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Using ui As New AnsweringWindow, web As New LocalWeb
            WebRequest.DefaultWebProxy = New WebProxy(web.Url)
            Try
                Dim tree As TreeView = CType(Member(ui.Form, "UltraTreeHelp"), Control).Controls(0)
                ui.Menu(ui.Form, "MenuItem23")
                tree.SelectedNode = Nodes(tree.Nodes).First(Function(n) CStr(n.Tag) = "Quick Start Guide")
                Assert.True(WaitFor(Function() Page(ui.Child(Of VeldaZa.Browser)()).StartsWith("VeldaZa Quick Start Guide")))

                tree.SelectedNode = Nodes(tree.Nodes).First(Function(n) CStr(n.Tag) = "Purchase VeldaZa")
                Assert.True(WaitFor(Function() Page(ui.Child(Of VeldaZa.Browser)()).Contains("Page http://www.product-site.example/purchase.html")))
                Assert.Equal("http://www.product-site.example/purchase.html", Member(ui.Form, "ComboBoxNav").Text)
                Assert.Equal(2, ui.Form.MdiChildren.OfType(Of VeldaZa.Browser)().Count())
            Finally
                WebRequest.DefaultWebProxy = proxy
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HelpMenuOpensTheSiteAndPurchasePageShowsAboutAndRegistersAKeyTheNextStartStillRefuses()
        Dim licence As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VeldaZa.MainForm.lic")
        Using ui As New AnsweringWindow
            Dim opened As String = ui.FakeOpener()
            ui.Menu(ui.Form, "MenuItem32")
            ui.Menu(ui.Form, "MenuItem33")
            Assert.True(WaitFor(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2))
            Assert.Equal({"http://www.product.example", "http://www.product.example/purchase.html"}, File.ReadAllLines(opened).OrderBy(Function(s) s.Length).ToArray())

            ui.Answer("OK")
            ui.Menu(ui.Form, "MenuItem31")
            Assert.Equal("PriviRel Inc. - VeldaZa Demo Version 1.8.0", ui.Messages.Single())

            Try
                ui.Menu(ui.Form, "MenuItem195")
                Dim wizard As VeldaZa.RegWiz = Application.OpenForms.OfType(Of VeldaZa.RegWiz)().Single()
                Member(wizard, "TextBoxReg").Text = "VZ-1234-5678"
                ui.Answer("OK")
                ui.Press(wizard, "Shape3DButton1")
                Assert.Equal("License Number Successfully Installed", ui.Messages.Last())
                Assert.True(wizard.IsDisposed)
                Assert.Equal("VZ-1234-5678", File.ReadAllText(licence))
                Assert.Throws(Of LicenseException)(Sub() LicenseManager.Validate(GetType(VeldaZa.MainForm)))
            Finally
                File.Delete(licence)
            End Try
        End Using
    End Sub

End Class
