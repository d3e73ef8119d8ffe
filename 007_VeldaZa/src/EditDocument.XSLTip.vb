Option Explicit On 
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports Compona.CommonControls
Imports Compona.Windows.Forms
Imports Compona.SourceCode



Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' There is no As clause and no value is assigned, so this returns Nothing as Object and is
    ''' called only for its effect. On Error Resume Next skips any failing call and runs the later
    ''' steps, so a partly filled list can still appear.
    ''' </summary>
    Public Function XSLTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        ' Every entry starts with a colon and closes its tag with > or />. A doubled quote pair
        ' writes a one-space value, so select="" "" gives select=" ".
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd(":apply-imports />", 1)
        ' Many elements come twice, bare and with attributes, and the two forms show as separate
        ' rows.
        SyntaxBoxControl1.AutoListAdd(":apply-templates>", 1)
        SyntaxBoxControl1.AutoListAdd(":apply-templates select="" "" mode="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":attribute name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":attribute name="" "" namespace="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":attribute-set name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":attribute-set name="" "" use-attribute-sets="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":call-template name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":choose>", 1)
        SyntaxBoxControl1.AutoListAdd(":comment>", 1)
        SyntaxBoxControl1.AutoListAdd(":copy>", 1)
        SyntaxBoxControl1.AutoListAdd(":copy use-attribute-sets="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":copy-of select="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":decimal-format />", 1)
        SyntaxBoxControl1.AutoListAdd(":element name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":fallback>", 1)
        SyntaxBoxControl1.AutoListAdd(":for-each select="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":if test="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":import href="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":include href="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":key name="" "" match="" "" use="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":message>", 1)
        SyntaxBoxControl1.AutoListAdd(":message terminate="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":namespace-alias stylesheet-prefix="" "" result-prefix="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":number />", 1)
        SyntaxBoxControl1.AutoListAdd(":otherwise>", 1)
        SyntaxBoxControl1.AutoListAdd(":output />", 1)
        SyntaxBoxControl1.AutoListAdd(":param name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":param name="" "" select="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":preserve-space elements="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":processing-instruction name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":sort />", 1)
        SyntaxBoxControl1.AutoListAdd(":sort select="" "" lang="" "" data-type="" "" order="" "" case-order="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":strip-space elements="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":template>", 1)
        SyntaxBoxControl1.AutoListAdd(":template match="" "" name="" "" priority="" "" mode="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":text>", 1)
        SyntaxBoxControl1.AutoListAdd(":text disable-output-escaping="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":transform version="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":transform id="" "" extension-element-prefixes="" "" exclude-result-prefixes="" "" version="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":value-of select="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":value-of select="" "" disable-output-escaping="" "" />", 1)
        SyntaxBoxControl1.AutoListAdd(":variable name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":variable name="" "" select="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":when test="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":with-param name="" "">", 1)
        SyntaxBoxControl1.AutoListAdd(":with-param name="" "" select="" "">", 1)
        SyntaxBoxControl1.AutoListEndLoad()
        ' The list is placed at the caret's current column X and line Y. It is made visible only
        ' on the next line, after it is filled and placed.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
End Class
