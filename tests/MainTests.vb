Public Class MainTests
    Private Shared Function Shown() As Main
        Dim form As New Main()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(form As Main, name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function IconBytes(icon As Drawing.Icon) As Byte()
        Using stream As New IO.MemoryStream()
            icon.Save(stream)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StartShowsTitleIconAndDefaultReport()
        Using form = Shown()
            Dim version = GetType(Main).Assembly.GetName().Version.ToString()
            Assert.Equal("1-Wire Pullup Resistor Calculator (Rev. " & version & ")", form.Text)
            Dim icon = DirectCast(New ComponentModel.ComponentResourceManager(GetType(Main)).GetObject("$this.Icon"), Drawing.Icon)
            Assert.Equal(IconBytes(icon), IconBytes(form.Icon))
            Dim report = Find(Of RichTextBox)(form, "txtResults").Text
            Assert.Contains("Rpup Min: 466 Ohms", report)
            Assert.Contains("Rpup Min. Deliverable Current: 2.146mA", report)
            Assert.Contains("Rpup Max: 1250 Ohms - O.K.", report)
        End Using
    End Sub
End Class
