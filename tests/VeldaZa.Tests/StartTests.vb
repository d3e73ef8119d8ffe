Imports System.ComponentModel

Public Class StartTests
    Inherits EditorWindowTest

    <Fact>
    Public Sub TheStartEndsAtTheLicenceCheck()
        Dim licence As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VeldaZa.MainForm.lic")
        Try
            Dim said As List(Of String) = Answering(Sub() Assert.Throws(Of LicenseException)(Function() New VeldaZa.MainForm), "OK")
            Assert.Equal({"License Number is invalid!"}, said)
        Finally
            File.Delete(licence)
        End Try
    End Sub

    <Fact>
    Public Sub BehindTheCheckTheMainWindowOpensAndLoads()
        Assert.True(form.IsMdiContainer)
        Assert.NotNull(form.Menu)
        Assert.NotEmpty(form.MdiChildren)
    End Sub

End Class
