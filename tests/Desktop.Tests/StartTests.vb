Public Class StartTests
    Inherits DesktopTest

    <Fact>
    Public Sub MainWindowBuildsFivePagesAndDocksTheFirstCommand()
        Dim context As New AppContext()
        context.ShowSplash()
        Using form As New MainForm(context)
            context.CloseSplash()
            Dim ribbon As RibbonControl = Field(Of RibbonControl)(form, "appMenuToolBar")
            Assert.Equal(5, ribbon.Pages.Count)
            Assert.Equal(35, ribbon.Pages.Cast(Of CommandPage)().Sum(Function(page) page.Commands.Length))
            Dim panel As Panel = Field(Of Panel)(form, "panel1")
            Dim first As CommandDefinition = CType(ribbon.Pages(0), CommandPage).Commands(0)
            Assert.Same(first.GetInstance(), panel.Controls.Cast(Of Control)().Single())
        End Using
    End Sub
End Class
