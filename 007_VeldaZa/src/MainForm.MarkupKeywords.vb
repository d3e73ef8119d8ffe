Imports System.Drawing.Imaging
Imports System.Resources
Imports System.Data.OleDb
Imports System.Data.Sql
Imports licX
Imports VeldaZa.ICSharpEditor.AutoComplete
Imports VeldaZa.ICSharpEditor.VB6Autocomplete
Imports VeldaZa.ICSharpEditor.PHPautoCompletion


Imports Compona.SyntaxDocument
Imports Compona.Windows.Forms
Imports Compona.SourceCode
Imports Compona.SourceCode.Lexers
Imports System.Text
Imports Microsoft.Win32
Imports VeldaZa.MainForm
Imports System.Text.RegularExpressions


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the XSD tag list in the active child editor and opens it at the caret. It is declared
    ''' without a return type and nothing is assigned to its name, so it returns Object and ends
    ''' with Nothing; callers can ignore the result.
    ''' </summary>
    Function XSDKeywords()
        ' Every failing statement below is skipped rather than raised, so the routine never throws
        ' to its caller. With no child window open, ActiveDoc becomes Nothing and the Is test
        ' compares Nothing with Nothing and passes. Each member call inside the block then fails
        ' and is skipped, so no list appears.
        On Error Resume Next
        ' Implicit narrowing from Form to EditDocument, which relies on Option Strict being off.
        ' If the active child is some other form type, the conversion raises an error, the line is
        ' skipped and ActiveDoc keeps its old value.
        ActiveDoc = ActiveMdiChild
        ' Stores the caret position in cp before the list is built. The list's own position
        ' further down is read from the caret again rather than from cp.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' Reference comparison that holds only when the assignment above succeeded, or when both
        ' sides are Nothing. After a failed conversion, ActiveDoc still holds an earlier
        ' EditDocument, which cannot be the current non-EditDocument child, so the whole block is
        ' skipped.
        If ActiveMdiChild Is ActiveDoc Then  ' need it to check if form is active; code below could be added in ActiveForm.Validated sub.
            ' Set on every call because each child window has its own editor. A document opened
            ' after the last call has not yet been given the icon strip.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListAuto
            ' Empties whatever the previous call loaded into this editor. Pressing the XSD button
            ' after the HTML one therefore shows only XSD tags, not both groups together.
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ' The adds are bracketed by this call and AutoListEndLoad; new entries belong between
            ' the two.
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
            ' Each entry is the literal text offered in the list plus an icon index into
            ' ImageListAuto; 2 marks the XSD group.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:schema>", 2)
            ' Inside a VB string literal a doubled quote stands for one quote character. This
            ' entry therefore reads <xsd:all maxOccurs=" minOccurs=">, with one quote after each
            ' equals sign rather than an empty pair.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:all maxOccurs="""" minOccurs="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:annotation>", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:any maxOccurs="""" minOccurs="""" namespace="""" processContents="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:anyAttribute namespace="""" processContents="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:appinfo source="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:attribute default="""" fixed="""" form="""" name="""" ref="""" type="""" use="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:attributeGroup name="""" ref="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:choice maxOccurs="""" minOccurs="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:complexContent mixed="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:complexType>", 2)
            ' Second complexType entry: the bare form above and this form with attributes are
            ' separate choices in the list.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:complexType abstract="""" block="""" final="""" mixed="""" name="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:documentation source="""" xml:lang="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:duration value="""">", 2)
            ' element is offered only in its bare form, unlike complexType, which appears both
            ' bare and with attributes.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:element>", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:encoding value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:enumeration value="""" fixed="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:extension base="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:field xpath="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:fractionDigits fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:group maxOccurs="""" minOccurs="""" name="""" ref="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:import namespace="""" schemaLocation="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:include schemaLocation="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:length value="""" fixed="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:list itemType="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:key name="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:keyref name="""" refer="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:maxExclusive fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:maxInclusive fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:maxLength fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:minExclusive fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:minInclusive fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:minLength fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:notation name="""" public="""" system="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:pattern fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:period fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:precision fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:redefine schemaLocation="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:restriction base="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:scale fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:selector xpath="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:sequence maxOccurs="""" minOccurs="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:simpleContent>", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:simpleType final="""" name="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:totalDigits fixed="""" value="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:union memberTypes="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:unique name="""">", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsd:whiteSpace fixed="""" value="""">", 2)

            ' Closes the batch opened by AutoListBeginLoad. Positioning and showing come only
            ' after it, so the list is complete when it appears.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ' A new TextPoint built from the caret's current X and Y, so the list opens where the
            ' user is typing.
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, _
                                    ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ' Shown last, after the entries, icons and position are all in place.
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
        End If
    End Function

    ''' <summary>
    ''' Toolbar handler; the whole job is delegated to XSLTKeywords and its return value is
    ''' discarded.
    ''' </summary>
    Private Sub ButtonXSLT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXSLT.Click
        XSLTKeywords()
    End Sub


    ''' <summary>
    ''' XSLT list of tags with brackets - Aug 20th 2007
    ''' </summary>
    ''' <remarks></remarks>
    Function XSLTKeywords()
        ' Same guard sequence as XSDKeywords. Errors are skipped, ActiveDoc is converted from the
        ' active child, and the Is test below decides whether the list is rebuilt.
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        If ActiveMdiChild Is ActiveDoc Then  ' need it to check if form is active; code below could be added in ActiveForm.Validated sub.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListAuto
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
            ' Icon index 1 marks every XSLT entry. Several tags appear twice, once bare and once
            ' with attributes, each as its own entry.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:apply-imports />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:apply-templates>", 1)
            ' Here the doubled quotes sit around a space: "" "" becomes one quote, a space and one
            ' quote. The inserted text therefore reads select=" " mode=" ".
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:apply-templates select="" "" mode="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:attribute name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:attribute name="" "" namespace="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:attribute-set name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:attribute-set name="" "" use-attribute-sets="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:call-template name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:choose>", 1)

            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:comment>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:copy>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:copy use-attribute-sets="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:copy-of select="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:decimal-format />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:element name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:fallback>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:for-each select="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:if test="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:import href="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:include href="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:key name="" "" match="" "" use="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:message>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:message terminate="" "">", 1)
            ' Two spaces precede result-prefix in the literal, and they are kept in the entry text
            ' as written.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:namespace-alias stylesheet-prefix="" ""  result-prefix="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:number />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:otherwise>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:output />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:param name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:param name="" "" select="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:preserve-space elements="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:processing-instruction name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:sort />", 1)
            ' Longest XSLT entry: five attributes, each rendered as name=" " by the doubled-quote
            ' rule described above.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:sort select="" "" lang="" "" data-type="" "" order="" "" case-order="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:strip-space elements="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:template>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:template match="" "" name="" "" priority="" "" mode="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:text>", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:text disable-output-escaping="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:transform version="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:transform id="" "" extension-element-prefixes="" "" exclude-result-prefixes="" "" version="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:value-of select="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:value-of select="" "" disable-output-escaping="" "" />", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:variable name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:variable name="" "" select="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:when test="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:with-param name="" "">", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<xsl:with-param name="" "" select="" "">", 1)


            ' Same closing order as in XSDKeywords: end the load, place the list at the caret,
            ' then make it visible.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, _
                                    ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
        End If
    End Function

    ''' <summary>
    ''' Toolbar handler for the HTML group; like the XSLT button, it only calls the matching
    ''' routine.
    ''' </summary>
    Private Sub ButtonHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHTML.Click
        HTMLKeywords()
    End Sub

    ''' <summary>
    ''' HTML counterpart of the two routines above, using icon index 3. Apart from the entries and
    ''' the icon index, the steps and their order are the same.
    ''' </summary>
    Function HTMLKeywords()
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' Same reference test as above. It passes for an EditDocument child, or when there is no
        ' child at all, in which case the member calls below fail silently.
        If ActiveMdiChild Is ActiveDoc Then  ' need it to check if form is active; code below could be added in ActiveForm.Validated sub.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListAuto
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
            ' Plain start tags such as this one are inserted with no closing tag. Only a few
            ' entries, like hr, base, area and img, carry a self-closing slash.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<a>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<a href="""">", 3)
            ' This img entry is added here, next to the anchor tags. The identical text is added
            ' again in its alphabetical place among the i tags.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<img src="""" alt=""""/>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<abbr>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<acronym>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<address>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<applet>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<area shape="""" alt=""""/>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<b>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<base href=""""/>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<bdo>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<big>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<blockquote>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<body>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<br>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<button type="""">", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<caption>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<center>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<cite>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<code>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<col>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<colgroup>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<dd>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<del>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<dfn>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<div>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<dl>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<dt>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<em>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<fieldset>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<font>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<form action="""" method="""">", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<frame>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<frameset>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<h1>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<h2>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<h3>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<h4>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<h5>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<h6>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<head>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<hr/>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<html>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<i>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<iframe>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<img src="""" alt=""""/>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<input type="""">", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<ins>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<isindex>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<kbd>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<label>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<legend>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<li>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<link>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<map>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<noframes>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<noscript>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<object>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<ol>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<optgroup>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<option>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<p>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<param>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<pre>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<q>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<s>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<samp>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<script>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<select>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<small>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<span>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<strike>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<strong>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<style>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<sub>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<sup>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<table>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<tbody>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<td>", 3)
            ' td and th each come in a plain form and a form with rowspan and colspan. The latter
            ' reads rowspan=" colspan=" once the doubled quotes collapse.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<td rowspan="""" colspan="""">", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<textarea>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<tfoot>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<th>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<th rowspan="""" colspan="""">", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<thead>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<title>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<tr>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<tt>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<u>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<ul>", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("<var>", 3)

            ' From here the routine finishes exactly like XSDKeywords: end the load, position at
            ' the caret, show.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, _
                                    ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
        End If

        ' Reached on every path, whether or not the guard passed. The function returns Nothing, as
        ' the other two keyword routines do by running off their end.
        Exit Function
    End Function

    ''' <summary>
    ''' Unlike the three handlers above, this one loads no autocomplete entries itself; everything
    ''' it does happens inside NetFramework.
    ''' </summary>
    Private Sub ButtonNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNet.Click
        NetFramework()
    End Sub

    ''' <summary>
    ''' Loads the namespaces of the .NET Framework this program runs on into the active document's
    ''' completion list.
    ''' </summary>
    Function NetFramework()
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        If ActiveMdiChild Is ActiveDoc Then
            Dim names As New SortedList
            Dim t As Type
            For Each t In FrameworkTypes()
                If Not t.Namespace Is Nothing Then names(t.Namespace) = 0
            Next
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListFramework
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
            Dim entry As DictionaryEntry
            For Each entry In names
                ActiveDoc.SyntaxBoxControl1.AutoListAdd(CStr(entry.Key), 0)
            Next
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, _
                                    ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
        End If
    End Function

End Class
