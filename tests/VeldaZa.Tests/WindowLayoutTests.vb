''' <summary>
''' The window layout from the main window's Window and View menus and its window toolbar:
''' tile, cascade, arrange, tabbed windows on and off, each docked panel and toolbar shown and hidden,
''' the docking layout restored.
''' </summary>
Public Class WindowLayoutTests

    Private Shared ReadOnly Panels As String(,) = {{"MenuItem15", "PanelCode"}, {"MenuItem16", "PanelControls"}, {"MenuItem194", "PanelOutput"},
        {"MenuItem17", "PanelFiles"}, {"MenuItem18", "PanelScripts"}, {"MenuItem19", "PanelSymbols"}, {"MenuItem20", "PanelSyntax"},
        {"MenuItem21", "XpTaskPaneSysTools"}, {"MenuItem22", "PanelTools"}, {"MenuItem23", "PanelHelp"}}
    Private Shared ReadOnly Bars As String(,) = {{"MenuItem24", "CommandBarStandard"}, {"MenuItem87", "CommandBarEditorTools"},
        {"MenuItem93", "CommandBarWinView"}, {"MenuItem131", "CommandBarBuild"}, {"MenuItem151", "CommandBarToolbox"}, {"MenuItem147", "CommandBarBrowser"},
        {"MenuItem152", "CommandBarXML"}, {"MenuItem153", "CommandBarNetScripts"}, {"MenuItem154", "CommandBarScripts"}}

    <Fact>
    Public Sub WindowMenuTilesCascadesArrangesAndTabsTheDocuments()
        Using ui As New AnsweringWindow
            ui.Menu(ui.Form, "MenuItem146")
            Application.DoEvents()
            Dim compare As Form = ui.Child(Of VeldaZa.frmMain)()
            Assert.Same(compare, ui.Form.ActiveMdiChild)
            Assert.True(compare.Width > ui.Form.Controls.OfType(Of MdiClient)().Single().ClientSize.Width)
            compare.Close()
            ui.Menu(ui.Form, "MenuItem90")
            ui.Menu(ui.Form, "MenuItem90")
            Dim docs As Form() = ui.Form.MdiChildren
            Dim tabbed As MenuItem = Member(ui.Form, "MenuItem30")
            Assert.Equal(3, docs.Length)
            Assert.True(ui.Form.TabbedMDIOn)

            ui.Menu(ui.Form, "MenuItem26")
            Assert.False(ui.Form.TabbedMDIOn Or tabbed.Checked)
            Assert.All(docs, Sub(d) Assert.Equal(FormWindowState.Normal, d.WindowState))
            Assert.Equal(3, docs.Select(Function(d) d.Left).Distinct().Count())
            Assert.Equal(1, docs.Select(Function(d) d.Top).Distinct().Count())
            ui.Menu(ui.Form, "MenuItem25")
            Assert.Equal(3, docs.Select(Function(d) d.Top).Distinct().Count())
            Assert.Equal(1, docs.Select(Function(d) d.Left).Distinct().Count())
            ui.Menu(ui.Form, "MenuItem27")
            Assert.Equal(3, docs.Select(Function(d) d.Left).Distinct().Count())
            Assert.Equal(3, docs.Select(Function(d) d.Top).Distinct().Count())
            docs(1).WindowState = FormWindowState.Minimized
            Dim placed As String = docs(0).Bounds.ToString() & docs(2).Bounds.ToString()
            ui.Menu(ui.Form, "MenuItem29")
            Assert.Equal(placed, docs(0).Bounds.ToString() & docs(2).Bounds.ToString())
            Assert.Equal(FormWindowState.Minimized, docs(1).WindowState)

            ui.Menu(ui.Form, "MenuItem30")
            Assert.True(ui.Form.TabbedMDIOn And tabbed.Checked)
            Assert.Equal(FormWindowState.Maximized, ui.Form.ActiveMdiChild.WindowState)
            ui.Tool(ui.Form, "ToolBarWindows", "ToolBarButtonViewTabbed")
            Assert.False(ui.Form.TabbedMDIOn Or tabbed.Checked)
            ui.Tool(ui.Form, "ToolBarWindows", "ToolBarButtonViewTabbed")
            Assert.True(ui.Form.TabbedMDIOn And tabbed.Checked)
            ui.Tool(ui.Form, "ToolBarWindows", "ToolBarButtonViewTileVertically")
            Assert.False(ui.Form.TabbedMDIOn Or tabbed.Checked)
            Assert.Equal(3, docs.Select(Function(d) d.Left).Distinct().Count())
            Application.DoEvents()
            ui.Menu(ui.Form, "MenuItem163")
            Application.DoEvents()
            Assert.Same(ui.Child(Of VeldaZa.ClassGen)(), ui.Form.ActiveMdiChild)
            Assert.True(ui.Form.ActiveMdiChild.Width > ui.Form.Controls.OfType(Of MdiClient)().Single().ClientSize.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ViewMenuShowsAndHidesEachPanelAndToolbarAndTheLayoutIsRestored()
        Using ui As New AnsweringWindow
            Dim docking As Object = Member(ui.Form, "DockingManager1")
            Dim shown = Function(panel As String) CBool(docking.GetDockVisibility(Member(ui.Form, panel)))
            Dim check = Function(item As String) CType(Member(ui.Form, item), MenuItem).Checked
            Dim atStart As Boolean() = Enumerable.Range(0, 10).Select(Function(i) shown(Panels(i, 1))).ToArray()
            Assert.Equal({True, True, False, False, False, False, True, False, False, False}, atStart)
            For i As Integer = 0 To 9
                ui.Menu(ui.Form, Panels(i, 0))
                Assert.Equal(Not atStart(i), shown(Panels(i, 1)))
                Assert.Equal(Not atStart(i), check(Panels(i, 0)))
                ui.Menu(ui.Form, Panels(i, 0))
                Assert.Equal(atStart(i), shown(Panels(i, 1)) And check(Panels(i, 0)) = atStart(i))
            Next
            ui.Menu(ui.Form, "MenuItem173")
            Assert.True(shown("XpTaskPaneSysTools") And check("MenuItem21") And check("MenuItem173"))

            For i As Integer = 0 To 8
                Dim bar As Control = Member(ui.Form, Bars(i, 1))
                ui.Menu(ui.Form, Bars(i, 0))
                Assert.False(bar.Visible Or check(Bars(i, 0)))
                ui.Menu(ui.Form, Bars(i, 0))
                Assert.True(bar.Visible And check(Bars(i, 0)))
            Next
            Dim browserBar As Control = Member(ui.Form, "CommandBarBrowser")
            browserBar.Controls.OfType(Of Button)().First(Function(b) b.Text = "×").PerformClick()
            Assert.False(browserBar.Visible Or check("MenuItem147"))

            ui.Tool(ui.Form, "ToolBarWindows", "ToolBarButtonHideAll")
            Assert.Empty(Enumerable.Range(0, 10).Where(Function(i) i <> 2 AndAlso (shown(Panels(i, 1)) Or check(Panels(i, 0)))))
            ui.Menu(ui.Form, "MenuItem201")
            Assert.Equal(atStart, Enumerable.Range(0, 10).Select(Function(i) shown(Panels(i, 1))).ToArray())
            Assert.Equal(atStart, Enumerable.Range(0, 10).Select(Function(i) check(Panels(i, 0))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub RestorePanelsBringsBackTheLayoutSavedAtTheLastClose()
        Using ui As New AnsweringWindow
            Dim docking As Object = Member(ui.Form, "DockingManager1")
            Try
                ui.Menu(ui.Form, "MenuItem20")
                ui.Menu(ui.Form, "MenuItem23")
                docking.SaveDockState()
                ui.Menu(ui.Form, "MenuItem201")
                Assert.True(docking.GetDockVisibility(Member(ui.Form, "PanelSyntax")))
                ui.Tool(ui.Form, "ToolBarWindows", "ToolBarButtonViewRestoreDock")
                Assert.False(docking.GetDockVisibility(Member(ui.Form, "PanelSyntax")))
                Assert.True(docking.GetDockVisibility(Member(ui.Form, "PanelHelp")))
            Finally
                ForgetLayout()
            End Try
        End Using
    End Sub

End Class
