Imports System.ComponentModel

Public Class StartTests

    <Fact>
    Public Sub TheStartEndsAtTheLicenceCheck()
        Assert.Throws(Of LicenseException)(Sub() LicenseManager.Validate(GetType(VeldaZa.MainForm)))
    End Sub

    <Fact>
    Public Sub BehindTheCheckTheMainWindowOpensAndLoads()
        Using form As New TestMainForm
            form.Show()
            Application.DoEvents()
            Assert.True(form.IsMdiContainer)
            Assert.NotNull(form.Menu)
            Assert.NotEmpty(form.MdiChildren)
        End Using
    End Sub

End Class
