Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the Tag of the help tree's active node to a single action. CStr turns the Tag object
    ''' into a string, and Select Case runs the Case whose label equals it, so each label must match
    ''' the Tag text set on the node exactly. A node whose Tag is empty or not listed matches no
    ''' Case and leaves the form as it was. UltraTreeHelp.ActiveNode must refer to a node when this
    ''' runs, because its Tag is read directly and a missing node makes that member access throw.
    ''' </summary>
    Function TreeHelp()
        ' The branches below come in three kinds. Bundled help pages set ActiveURL to a path under
        ' the application folder and call ShowBrowser. Web entries do the same with an address,
        ' then copy that address into ComboBoxNav. Install entries pass a bundled setup file to
        ' Process.Start and never touch ActiveURL, the browser or the navigation box. A new entry
        ' should copy the pattern of the kind it belongs to.
        Select Case CStr(UltraTreeHelp.ActiveNode.Tag)
            Case "HTML 4.01 Specification"
                ' The path is built by plain concatenation with no separator inserted, so it
                ' relies on Appath ending in a backslash. With Appath "C:\App\", the Quick Start
                ' entry below becomes "C:\App\.\bin\Help\index.html". The "." segment names the
                ' same folder, so this resolves to C:\App\bin\Help\index.html.
                Me.ActiveURL = Me.Appath + ".\bin\Help\HTML_4.01\cover.html"
                Me.ShowBrowser()
            Case "Quick Start Guide"
                ' Like the entry above, this local page sets only ActiveURL and shows the browser.
                ' ComboBoxNav is not assigned here, so the navigation box keeps whatever text it
                ' held before, whether from an earlier entry or from typing.
                Me.ActiveURL = Me.Appath + ".\bin\Help\index.html"
                Me.ShowBrowser()
            Case "VeldaZa Website"
                ' Web entries up to the quick reference write the same address literal twice, once
                ' for ActiveURL and once for ComboBoxNav. Changing one copy without the other
                ' makes the navigation box show a different address from the one held in
                ' ActiveURL.
                Me.ActiveURL = "http://www.product-site.example"
                Me.ShowBrowser()
                ' Assigning Text replaces whatever was in the navigation box, including anything
                ' the user had typed. This happens after ShowBrowser, so the box ends up showing
                ' the address of the entry just chosen.
                Me.ComboBoxNav.Text = "http://www.product-site.example"
            Case "Purchase VeldaZa"
                Me.ActiveURL = "http://www.product-site.example/purchase.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.product-site.example/purchase.html"
            ' From here on, a long run of entries follows the same three steps in the same order:
            ' set ActiveURL, call ShowBrowser, then set ComboBoxNav.Text to the same string. Only
            ' the Case label and the address differ between them.
            Case "Framework"
                Me.ActiveURL = "http://msdn.microsoft.com/netframework/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/netframework/"
            Case "Visual Basic"
                Me.ActiveURL = "http://msdn.microsoft.com/vbasic/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/vbasic/"
            Case "Visual C++"
                Me.ActiveURL = "http://msdn.microsoft.com/visualc/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/visualc/"
            Case "Visual C#"
                Me.ActiveURL = "http://msdn.microsoft.com/vcsharp/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/vcsharp/"
            Case "Visual J#"
                Me.ActiveURL = "http://msdn.microsoft.com/vjsharp/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/vjsharp/"
            Case "Visual Studio"
                Me.ActiveURL = "http://msdn.microsoft.com/vstudio/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/vstudio/"
            Case "MSDN Library"
                Me.ActiveURL = "http://msdn.microsoft.com/library/default.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/default.asp"
            Case "MSDN C, C++"
                ' Addresses that carry a query string, like this one, are stored whole as one
                ' literal. Nothing in this method encodes, splits or checks them before they reach
                ' ActiveURL and the navigation box.
                Me.ActiveURL = "http://msdn.microsoft.com/library/default.asp?url=/library/en-us/vcedit/html/vcoriVisualCReferenceNode.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/default.asp?url=/library/en-us/vcedit/html/vcoriVisualCReferenceNode.asp"
            Case "C Language Reference Card"
                ' Some addresses point straight at PDF documents rather than pages. They are
                ' handed to the built-in browser in exactly the same way, with no separate
                ' handling for the file type.
                Me.ActiveURL = "http://www.cise.ufl.edu/class/cop4600/docs/C_Ref_Card.pdf"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.cise.ufl.edu/class/cop4600/docs/C_Ref_Card.pdf"
            Case "C Library Reference Guide"
                Me.ActiveURL = "http://www.acm.uiuc.edu/webmonkeys/book/c_guide/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.acm.uiuc.edu/webmonkeys/book/c_guide/"
            Case "Syntax of The C Programming Language"
                Me.ActiveURL = "http://www.csci.csusb.edu/dick/samples/c.syntax.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.csci.csusb.edu/dick/samples/c.syntax.html"
            Case "C Language Reference"
                Me.ActiveURL = "http://www-ee.eng.hawaii.edu/Courses/EE150/Book/chapapx/node1.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www-ee.eng.hawaii.edu/Courses/EE150/Book/chapapx/node1.html"
            Case "O'Reilly Java Language Reference"
                Me.ActiveURL = "http://mickey.shipleysystems.com/Linux/reflib/java/langref/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://mickey.shipleysystems.com/Linux/reflib/java/langref/"
            Case "Java Language Reference"
                Me.ActiveURL = "http://www.hungryminds.com/bibles/javabible/80302AppA.pdf"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.hungryminds.com/bibles/javabible/80302AppA.pdf"
            Case "Visual J++ Reference"
                Me.ActiveURL = "http://msdn.microsoft.com/library/en-us/vj98help98/html/vjovrreference.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/en-us/vj98help98/html/vjovrreference.asp"
            Case "JavaScript Language Reference"
                Me.ActiveURL = "http://www.wcrl.ars.usda.gov/cec/java/jslref.htm"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.wcrl.ars.usda.gov/cec/java/jslref.htm"
            Case "DevGuru JavaScript Quick Reference"
                Me.ActiveURL = "http://www.devguru.com/Technologies/ecmascript/quickref/javascript_intro.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.devguru.com/Technologies/ecmascript/quickref/javascript_intro.html"
            Case "JavaScript Central"
                Me.ActiveURL = "http://devedge.netscape.com/central/javascript/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://devedge.netscape.com/central/javascript/"
            Case "Netscape Core JavaScript Reference"
                Me.ActiveURL = "http://developer.netscape.com/docs/manuals/js/core/jsref/index.htm"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://developer.netscape.com/docs/manuals/js/core/jsref/index.htm"
            Case "MSDN JScript Reference"
                Me.ActiveURL = "http://msdn.microsoft.com/library/en-us/script56/html/js56jslrfJScriptLanguageReference.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/en-us/script56/html/js56jslrfJScriptLanguageReference.asp"
            Case "Sun ChiliSoft JScript Language Reference"
                Me.ActiveURL = "http://developer.chilisoft.com/caspdoc/362docs/html/jscript_language_reference.htm"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://developer.chilisoft.com/caspdoc/362docs/html/jscript_language_reference.htm"
            Case "ASP Resource Index"
                Me.ActiveURL = "http://www.aspin.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.aspin.com/"
            Case "ASP101"
                Me.ActiveURL = "http://www.asp101.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.asp101.com/"
            Case "ASP Wire"
                Me.ActiveURL = "http://www.aspwire.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.aspwire.com/"
            Case "Macromedia"
                Me.ActiveURL = "http://www.macromedia.com/software/coldfusion/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.macromedia.com/software/coldfusion/"
            Case "CFM-Resources.Com"
                Me.ActiveURL = "http://www.cfm-resources.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.cfm-resources.com/"
            Case "CF Comet"
                Me.ActiveURL = "http://www.cfcomet.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.cfcomet.com/"
            Case "CF Advisor"
                Me.ActiveURL = "http://www.cfadvisor.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.cfadvisor.com"
            ' This label and the "Programmers Heaven" label further down are different strings
            ' that carry the same address. A node tagged with either spelling therefore opens the
            ' same page.
            Case "Programmers Haven"
                Me.ActiveURL = "http://www.programmersheaven.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.programmersheaven.com/"
            Case "Planet Source Code"
                Me.ActiveURL = "http://www.planet-source-code.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.planet-source-code.com/"
            Case "Free C/C++ Resources"
                Me.ActiveURL = "http://www.freeprogrammingresources.com/freetutr.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.freeprogrammingresources.com/freetutr.html"
            Case "W3 Schools HTML"
                Me.ActiveURL = "http://www.w3schools.com/html/html_reference.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.w3schools.com/html/html_reference.asp"
            Case "W3 Schools XHTML"
                Me.ActiveURL = "http://www.w3schools.com/xhtml/xhtml_reference.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.w3schools.com/xhtml/xhtml_reference.asp"
            Case "W3 Schools CSS2"
                Me.ActiveURL = "http://www.w3schools.com/css/css_reference.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.w3schools.com/css/css_reference.asp"
            Case "java.sun.com"
                Me.ActiveURL = "http://java.sun.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://java.sun.com"
            Case "JavaWorld.com"
                Me.ActiveURL = "http://javaworld.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://javaworld.com"
            Case "JavaPro"
                Me.ActiveURL = "http://www.java-pro.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.java-pro.com"
            Case "Microsoft Technologies for Java"
                Me.ActiveURL = "http://www.microsoft.com/mscorp/java/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.microsoft.com/mscorp/java/"
            Case "DevX Java Zone"
                Me.ActiveURL = "http://www.devx.com/Java/Door/6972"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.devx.com/Java/Door/6972"
            Case "Planet Source Code C"
                Me.ActiveURL = "http://www.planet-source-code.com/vb/default.asp?lngWId=3"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.planet-source-code.com/vb/default.asp?lngWId=3"
            Case "A1 JavaScripts.Com"
                Me.ActiveURL = "http://www.a1javascripts.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.a1javascripts.com"
            Case "The JavaScript Source"
                Me.ActiveURL = "http://javascript.internet.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://javascript.internet.com"
            Case "Javascript.com"
                Me.ActiveURL = "http://javascript.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://javascript.com"
            Case "JavaScript Kit"
                Me.ActiveURL = "http://www.javascriptkit.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.javascriptkit.com"
            Case "MSDN JScript User's Guide"
                Me.ActiveURL = "http://msdn.microsoft.com/library/default.asp?url=/library/en-us/script56/html/js56jsconjscriptusersguide.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/default.asp?url=/library/en-us/script56/html/js56jsconjscriptusersguide.asp"
            Case "Windows Script"
                Me.ActiveURL = "http://msdn.microsoft.com/library/default.asp?url=/code/list/winscripting.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/default.asp?url=/code/list/winscripting.asp"
            Case "WSH Reference"
                Me.ActiveURL = "http://msdn.microsoft.com/library/en-us/script56/html/wsoriWSHLanguageReference.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/library/en-us/script56/html/wsoriWSHLanguageReference.asp"
            Case "WSH Downloads"
                Me.ActiveURL = "http://msdn.microsoft.com/downloads/list/webdev.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://msdn.microsoft.com/downloads/list/webdev.asp"
            Case "TorvaTo .NET"
                Me.ActiveURL = "http://www.eldator.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.eldator.com"
            Case "Install Eldator"
                ' Install entries start a bundled setup program through Process.Start, building
                ' the path with the same Appath concatenation used for the local help pages. The
                ' program runs as a separate process, and this method returns without waiting for
                ' it. If the file is missing, Process.Start throws, and since nothing here catches
                ' the exception it reaches the caller of TreeHelp.
                Process.Start(Me.Appath + ".\bin\Setup\TorvaTo13.exe")
            Case "Rexx Install"
                ' Like the other install entries, this one leaves ActiveURL, the browser and the
                ' navigation box untouched. Launching the program is the whole effect of choosing
                ' this node.
                Process.Start(Me.Appath + ".\bin\Setup\reginald.exe")
            Case "Eldator FAQ"
                Me.ActiveURL = "http://www.eldator.com/faq.htm"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.eldator.com/faq.htm"
            Case "Eldator Users Guide"
                Me.ActiveURL = "http://www.eldator.com/documentation/ascript/index.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.eldator.com/documentation/ascript/index.html"
            Case "Eldator Support"
                Me.ActiveURL = "http://www.eldator.com/support.htm"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.eldator.com/support.htm"
            Case "NScript"
                Me.ActiveURL = "http://www.codeproject.com/dotnet/nscript.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.codeproject.com/dotnet/nscript.asp"
            Case "Install NScript"
                ' This setup file is an installer package rather than a program. On .NET
                ' Framework, Process.Start given only a file name goes through the Windows shell,
                ' so the package is opened by whatever is registered for its extension instead of
                ' being executed directly.
                Process.Start(Me.Appath + ".\bin\Setup\nscript.msi")
            Case "The Code Project"
                Me.ActiveURL = "http://www.codeproject.com"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.codeproject.com"
            ' Select Case stops at the first matching label, so a label repeated later in this
            ' block would never run. Every label here is distinct, which is why this spelling and
            ' the "Haven" one above both work.
            Case "Programmers Heaven"
                Me.ActiveURL = "http://www.programmersheaven.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.programmersheaven.com/"
            Case "AbstractVB.com"
                Me.ActiveURL = "http://abstractvb.com/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://abstractvb.com/"
            ' This entry and the "ATL Script Host" entry below set the same address. Their two
            ' install entries, however, launch different setup files.
            Case "MFC Script Host"
                Me.ActiveURL = "http://www.codeproject.com/wtl/atlscripthost.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.codeproject.com/wtl/atlscripthost.asp"
            Case "Install MFC Script"
                Process.Start(Me.Appath + ".\bin\Setup\MFCScriptHost.exe")
            Case "ATL Script Host"
                Me.ActiveURL = "http://www.codeproject.com/wtl/atlscripthost.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = "http://www.codeproject.com/wtl/atlscripthost.asp"
            Case "Install ATL Script"
                Process.Start(Me.Appath + ".\bin\Setup\ATLScriptHost.exe")
            Case "PHP: Manual Quick Reference"
                Me.ActiveURL = "http://www.php.net/quickref.php"
                Me.ShowBrowser()
                ' From this entry on, the navigation box is set from ActiveURL instead of from a
                ' second copy of the literal, so the two always agree. The result is the same as
                ' in the earlier branches, and this form needs only one edit when an address
                ' changes.
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "PHP: Manual"
                Me.ActiveURL = "http://us2.php.net/manual/en/index.php"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "PHP: Downloads"
                Me.ActiveURL = "http://us2.php.net/downloads.php"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "The Perl Directory"
                Me.ActiveURL = "http://www.perl.org/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "Perl ActiveState"
                Me.ActiveURL = "http://www.activestate.com/Solutions/Programmer/Perl.plex"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "KiXtart 4.21 Online Reference"
                Me.ActiveURL = "http://web1.scriptlogic.com/Kixtart/htmlhelp/default.asp"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "KiXtart Downloads"
                Me.ActiveURL = "http://kixtart.org/downloads/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "Tcl Developer Xchange"
                Me.ActiveURL = "http://www.tcl.tk/doc/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "Download Tcl 8.0"
                ' This download entry goes through the browser like any other web entry, not
                ' through Process.Start. The archive address is placed in ActiveURL and shown in
                ' the navigation box, and this method itself neither saves nor runs anything.
                Me.ActiveURL = "http://prdownloads.sourceforge.net/tcl/tcl805.zip"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "BeanShell"
                Me.ActiveURL = "http://www.beanshell.org/"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "DevGuru WMLScript Quick Reference Guide"
                Me.ActiveURL = "http://www.devguru.com/Technologies/wmlscript/quickref/wmls_intro.html"
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
            Case "OpenWave WMLScript Reference"
                Me.ActiveURL = "http://developer.openwave.com/htmldoc/41/wmlscript/"
                ' This is the last listed entry. A Tag not matched by now, including one given to
                ' a new tree node without a matching Case here, falls out of the Select Case with
                ' no action. Each new node therefore needs its own Case added to this block.
                Me.ShowBrowser()
                Me.ComboBoxNav.Text = Me.ActiveURL
        End Select
    End Function

End Class
