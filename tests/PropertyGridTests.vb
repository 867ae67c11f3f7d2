Imports System.ComponentModel
Imports System.Windows.Forms
Imports LMWebCreatorCommon
Imports LMWebCreatorTxtRes11
Imports Xunit

''' <summary>
''' Each test gets a fresh instance, so the kernel, Text1, this grid and the window are new every
''' time, and EditorHost's Dispose puts IsMobile back to False afterwards.
''' </summary>
Public Class PropertyGridTests
    Inherits EditorHost

    Private ReadOnly grid As New PropertyGrid With {.Dock = DockStyle.Fill}

    ''' <summary>
    ''' Follows the example's Main step for step: SetObject, then Init with the kernel and grid,
    ''' then the grid's SelectedObject. Here SetObject must also return True for Text1.
    ''' </summary>
    Private Function ShowObject() As NETComClass
        Dim properties As New NETComClass
        Assert.True(properties.SetObject(txt))
        properties.Init(kernel, grid)
        window.Controls.Add(grid)
        grid.SelectedObject = properties
        Return properties
    End Function

    ''' <summary>The names of the properties that the grid shows for a component.</summary>
    Private Shared Function GridNames(ByVal component As Object) As List(Of String)
        ' Asks with BrowsableAttribute.Yes, so properties marked Browsable(False) drop out.
        ' Passing the instance rather than its type lets a custom type descriptor on the component
        ' decide the list.
        Return TypeDescriptor.GetProperties(component, {BrowsableAttribute.Yes}).Cast(Of PropertyDescriptor)().Select(Function(p) p.Name).ToList()
    End Function

    ''' <summary>A property read as the grid reads it, from the component's own type.</summary>
    Private Shared Function GridValue(ByVal component As Object, ByVal name As String) As Object
        ' A name missing from the collection gives Nothing, and the GetValue call then throws,
        ' which fails the test.
        Return TypeDescriptor.GetProperties(component)(name).GetValue(component)
    End Function

    <Fact>
    Public Sub InitGivesEachBranchATextLinkAndPaddingReadsAndWritesThrough()
        Dim properties As NETComClass = ShowObject()

        ' EditorHost adds two branches, so Init must build exactly two links, and link i must
        ' point at branch i.
        Assert.Equal(2, properties.Links.Count)
        For i As Integer = 0 To 1
            Dim link As CLinkTxt = Assert.IsType(Of CLinkTxt)(properties.Links(i))
            Assert.Same(kernel.Branches(i), link.branch)
            Assert.Same(txt, link.Objet)
            Assert.Same(kernel, link.Kernel)
            Assert.Same(properties, link.m_netobject)
        Next
        Dim names As List(Of String) = GridNames(properties)
        ' The whole collection is shown, while the single-link properties Link, ToolTip, RollOver
        ' and Event_Action are kept out of the grid.
        Assert.Contains("Links", names)
        For Each hidden As String In {"Link", "ToolTip", "RollOver", "Event_Action"}
            Assert.DoesNotContain(hidden, names)
        Next

        Dim paddings() As String = {"Padding", "Padding_Left", "Padding_Top", "Padding_Right", "Padding_Bottom"}
        For i As Integer = 0 To paddings.Length - 1
            ' Each padding gets a distinct value: Padding 1, Padding_Left 2, up to Padding_Bottom
            ' 5. A setter that wrote the wrong field would then show up in the checks below.
            TypeDescriptor.GetProperties(properties)(paddings(i)).SetValue(properties, i + 1)
        Next
        For i As Integer = 0 To paddings.Length - 1
            ' Reads Text1 by the lowered name. For example, "Padding_Top" becomes "padding_top",
            ' which must hold 3.
            Assert.Equal(i + 1, CallByName(txt, paddings(i).ToLower(), CallType.Get))
            Assert.Equal(i + 1, GridValue(properties, paddings(i)))
        Next
    End Sub

    <Fact>
    Public Sub AutoHeightIsInTheGridOnlyInAMobileContext()
        Dim properties As NETComClass = ShowObject()
        Assert.DoesNotContain("AutoHeight", GridNames(properties))
        ' No new Init is done after the switch, so the same grid object must read the mobile flag
        ' each time its properties are listed.
        Context.CoreCtx.IsMobile = True
        Assert.Contains("AutoHeight", GridNames(properties))
    End Sub

    <Fact>
    Public Sub SettingAutoHeightPushesTheOldValueWritesAndPlacesTheBoxes()
        Dim properties As NETComClass = ShowObject()
        properties.AutoHeight = True
        Assert.True(txt.autoheight)
        ' The undo entry holds the value before the write. autoheight was False, so the entry is
        ' "Text1.autoheight=False", and the boxes are placed once.
        Assert.Equal({"Text1.autoheight=False"}, kernel.UndoList)
        Assert.Equal(1, kernel.FloatingBoxsPlaced)
    End Sub

    <Fact>
    Public Sub AutoHeightIsRecordedEvenWhenTheRefreshFails()
        Dim properties As New NETComClass
        properties.SetObject(txt)
        ' With no grid, the refresh after the write cannot succeed. The undo entry and the write
        ' must still happen, while the boxes stay unplaced (count 0).
        properties.Init(kernel, Nothing)
        properties.AutoHeight = True
        Assert.True(txt.autoheight)
        Assert.Equal({"Text1.autoheight=False"}, kernel.UndoList)
        Assert.Equal(0, kernel.FloatingBoxsPlaced)
    End Sub

    <Fact>
    Public Sub RollOverListsTheObjectsThatTheBranchFunctionRollsOver()
        ' The Main branch's OnMouseEnter rolls over Img1 and Img2. The Second branch has only an
        ' OnMouseLeave function, and its link must still show an empty RollOver.
        kernel.LMScript = "function Text1_Main_OnMouseEnter() { RollOver(""Img1""); RollOver(""Img2""); }" & vbLf &
                          "function Text1_Second_OnMouseLeave() { RollOver(""Img3""); }"
        Dim properties As NETComClass = ShowObject()
        Assert.Equal("Img1,Img2", GridValue(properties.Links(0), "RollOver"))
        Assert.Equal("", GridValue(properties.Links(1), "RollOver"))
    End Sub

    <Fact>
    Public Sub LinkEventsAreTheTextObjectsAndEventActionKeepsNothing()
        Dim link As CLinkTxt = ShowObject().Links(0)
        Dim names() As String = Nothing, descriptions() As String = Nothing
        Dim expectedNames() As String = Nothing, expectedDescriptions() As String = Nothing
        txt.GetLinkEventsName(expectedNames)
        txt.GetLinkEventsDescription(expectedDescriptions)
        link.GetEventsName(names)
        link.GetEventsDescription(descriptions)
        ' The link's events must be exactly Text1's three names and descriptions, in the same
        ' order.
        Assert.Equal(expectedNames, names)
        Assert.Equal(expectedDescriptions, descriptions)

        ' Event_Action must keep nothing: writing "OnClick" through the grid reads back as "".
        TypeDescriptor.GetProperties(link)("Event_Action").SetValue(link, "OnClick")
        Assert.Equal("", GridValue(link, "Event_Action"))
    End Sub
End Class
