' Builds a ribbon page with one group per CommandDefinition, each group holding a single large
' drop-down button that carries its definition in Tag. A click reads the definition back from Tag
' and passes it to RunCommand. RunCommand configures the command's cached target and then raises
' CommandExecuted for listeners. Buttons keeps every created button in command order.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars

Friend Class CommandPage
    Inherits RibbonPage
    Public Event CommandExecuted As EventHandler(Of CommandEventArgs)
    Private _commands As CommandDefinition()
    Public Buttons As New List(Of BarButtonItem)
    Public ChildPages As New List(Of RibbonPage)

    ''' <summary>
    ''' Commands must be assigned before BuildGroups, because BuildGroups iterates that array;
    ''' passing no definitions yields a page with no groups.
    ''' </summary>
    Public Sub New(ByVal Text As String, ByVal ParamArray Commands As CommandDefinition())
        Me.Text = Text
        Me.Commands = Commands
        BuildGroups()
    End Sub

    Protected Sub BuildGroups()
        For Each sc As CommandDefinition In Commands
            Dim rpg As New RibbonPageGroup() With {.ShowCaptionButton = False}
            ' Storing the definition in Tag lets one shared click handler serve every button
            ' without a lookup table.
            Dim bbi As New BarButtonItem() With {.Tag = sc}
            AddHandler bbi.ItemClick, AddressOf bbi_ItemClick
            bbi.Caption = sc.Caption
            ' The icon is looked up by the command's Name, not by its caption.
            bbi.LargeGlyph = ImageLoader.LoadIcon(sc.Name).ToBitmap
            bbi.LargeWidth = 80
            bbi.ButtonStyle = BarButtonStyle.DropDown
            bbi.Appearance.Options.UseForeColor = True
            bbi.Appearance.Options.UseBackColor = True

            Buttons.Add(bbi)

            rpg.ItemLinks.Add(bbi)

            Groups.Add(rpg)
        Next
    End Sub

    Public Property Commands() As CommandDefinition()
        Get
            Return _commands
        End Get
        Private Set(ByVal value As CommandDefinition())
            _commands = value
        End Set
    End Property

    Private Sub bbi_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            Dim sc As CommandDefinition = e.Item.Tag
            RunCommand(sc)
        Catch ex As System.Exception
            ErrorLogger.WriteLog(ex)
        End Try

    End Sub

    Public Sub RunCommand(ByVal oCategory As CommandDefinition)
        Try
            ' Both GetInstance calls return the same cached target. The caption joins Caption and
            ' Hint with no separator, so "Clean" and "Up" become "CleanUp".
            oCategory.GetInstance().SetCaption(oCategory.Caption & oCategory.Hint)
            oCategory.GetInstance().Hint = oCategory.Hint
            ' The event is raised only after the target is configured. If the factory or
            ' SetCaption throws, listeners are never notified.
            RaiseEvent CommandExecuted(Me, New CommandEventArgs() With {.Command = oCategory})
        Catch ex As System.Exception
            If ex.Message.Contains("") Then
                ErrorLogger.ShowError("")
                ErrorLogger.Log(ex)
                Return
            End If
            ErrorLogger.WriteLog(ex)
        End Try
    End Sub
End Class

Friend Class CommandEventArgs
    Inherits EventArgs
    Public Command As CommandDefinition
End Class
