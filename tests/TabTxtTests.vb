Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms
Imports LMHypTxtWRP11
Imports LMWebCreatorCommon
Imports LMWebCreatorTxtRes11
Imports Xunit

''' <summary>
''' Tests of the text tab. Every edit is observed through the stub kernel's UndoList and Reflected
''' lists.
''' </summary>
Public Class TabTxtTests
    Inherits EditorHost

    Private Function OpenTab(ByVal lang As String) As TabTxt
        Dim tab As New TabTxt(txt, lang)
        window.Controls.Add(tab)
        ' The window is shown before Init. Control.Visible reports True only when all parents are
        ' visible too, so the mobile test's PanelName check depends on this.
        window.Show()
        tab.Init()
        Return tab
    End Function

    Private Shared Function Find(Of T As Control)(ByVal tab As TabTxt, ByVal name As String) As T
        ' Searches every nested control by Name. Single fails the test if none or more than one
        ' match.
        Return tab.Controls.Find(name, True).Single()
    End Function

    <Fact>
    Public Sub OpeningTheTabSetsTheCultureAndShowsTheObjectWithoutRecordingAnEdit()
        ' All four flags and the background are set before opening, so the tab can only have got
        ' them by loading Text1.
        txt.BgColorStr = "GlobalColor3"
        txt.marquee = True
        txt.hyperbold = True
        txt.hyperitalic = True
        txt.hyperunderline = True

        Dim tab As TabTxt = OpenTab("fr-FR")

        ' "fr-FR" must set both cultures and split into lang "fr" and slang "FR".
        Assert.Equal("fr-FR", Thread.CurrentThread.CurrentCulture.Name)
        Assert.Equal("fr-FR", Thread.CurrentThread.CurrentUICulture.Name)
        Assert.Equal("fr", tab.lang)
        Assert.Equal("FR", tab.slang)
        ' EditorHost leaves IsMobile False, so the name panel stays hidden.
        Assert.False(Find(Of Panel)(tab, "PanelName").Visible)
        Assert.Equal("GlobalColor3", tab.UcLibBackgroundColor.Couleur)
        For Each box As String In {"CheckMarquee", "CheckBold", "CheckItalic", "CheckUnderline"}
            Assert.True(Find(Of CheckBox)(tab, box).Checked, box)
        Next
        Assert.Equal("Text1", Find(Of Control)(tab, "UcManageNameAndAlt1").Controls(0).Text)
        ' Loading the check boxes must not run the edit path: nothing is pushed or reflected, and
        ' all four flags stay True.
        Assert.Empty(kernel.UndoList)
        Assert.Empty(kernel.Reflected)
        Assert.True(txt.marquee And txt.hyperbold And txt.hyperitalic And txt.hyperunderline)
    End Sub

    <Fact>
    Public Sub TheNamePanelIsShownInAMobileContext()
        ' The flag is set before the tab is built and initialised.
        Context.CoreCtx.IsMobile = True
        Assert.True(Find(Of Panel)(OpenTab("en-US"), "PanelName").Visible)
    End Sub

    <Fact>
    Public Sub ACultureWithoutRegionFails()
        ' A culture with no region part must throw in the constructor itself, before any Init.
        Assert.Throws(Of IndexOutOfRangeException)(Function() New TabTxt(txt, "fr"))
    End Sub

    <Fact>
    Public Sub ASecondInitDoesNotReload()
        Dim tab As TabTxt = OpenTab("en-US")
        ' Changed after the first Init, so an unchecked CheckBold shows that the second Init did
        ' not read Text1 again.
        txt.hyperbold = True
        tab.Init()
        Assert.False(Find(Of CheckBox)(tab, "CheckBold").Checked)
    End Sub

    <Fact>
    Public Sub EachCheckBoxPushesUndoWritesItsFlagAndReflects()
        Dim tab As TabTxt = OpenTab("en-US")
        ' Each entry pairs a check box's name with a reader of the Text1 flag that the box should
        ' set.
        Dim boxes = {("CheckMarquee", New Func(Of Boolean)(Function() txt.marquee)),
                     ("CheckBold", New Func(Of Boolean)(Function() txt.hyperbold)),
                     ("CheckItalic", New Func(Of Boolean)(Function() txt.hyperitalic)),
                     ("CheckUnderline", New Func(Of Boolean)(Function() txt.hyperunderline))}
        For Each box In boxes
            ' Counts are taken per box, so each box must add exactly one undo entry and one
            ' reflect.
            Dim undos As Integer = kernel.UndoList.Count, reflected As Integer = kernel.Reflected.Count
            Find(Of CheckBox)(tab, box.Item1).Checked = True
            Assert.True(box.Item2(), box.Item1)
            Assert.Equal(undos + 1, kernel.UndoList.Count)
            ' The entry is the bare object name, the form PushUndoModifyObject writes, not the
            ' "name.property=old" form.
            Assert.Equal("Text1", kernel.UndoList.Last())
            Assert.Equal(reflected + 1, kernel.Reflected.Count)
        Next
    End Sub

    ''' <summary>
    ''' Opens the tab on Text1 coloured 10, 20, 30, clicks the text colour button, types red 200 in
    ''' the colour dialog and answers with a button. Gives Text1's colour afterwards.
    ''' </summary>
    Private Function TextColourAfterDialog(ByVal answer As String) As Integer()
        txt.SetHyperColor(10, 20, 30)
        Dim tab As TabTxt = OpenTab("en-US")
        ' PerformClick below opens a modal dialog and blocks until it closes. This timer fires
        ' inside the dialog's message loop, fills in the dialog and answers it.
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                ' The window opened first, so the last open form is the colour dialog.
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().Last()
                Dim redBox As TextBox = dialog.Controls.OfType(Of TextBox)().ElementAt(3)
                ' Mono's colour dialog: the fourth box is red, and it reads a box only after a key press.
                GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(redBox, {New KeyPressEventArgs("0"c)})
                ' Only red changes, so OK should give 200, 20, 30.
                redBox.Text = "200"
                dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = answer).PerformClick()
            End Sub
        timer.Start()
        Find(Of Button)(tab, "ButChooseTextColor").PerformClick()
        timer.Dispose()
        Dim red, green, blue As Integer
        txt.GetHyperColor(red, green, blue)
        Return {red, green, blue}
    End Function

    <Fact>
    Public Sub TheTextColourButtonWritesTheChosenColour()
        Assert.Equal({200, 20, 30}, TextColourAfterDialog("OK"))
        ' One accepted colour gives one undo entry and one reflect, both by the object name.
        Assert.Equal({"Text1"}, kernel.UndoList)
        Assert.Equal({"Text1"}, kernel.Reflected)
    End Sub

    <Fact>
    Public Sub CancellingTheColourDialogChangesNothing()
        ' On Cancel the colour stays 10, 20, 30, and no edit is recorded.
        Assert.Equal({10, 20, 30}, TextColourAfterDialog("Cancel"))
        Assert.Empty(kernel.UndoList)
        Assert.Empty(kernel.Reflected)
    End Sub

    <Fact>
    Public Sub PickingABackgroundColourPushesUndoWritesAndReflects()
        Dim tab As TabTxt = OpenTab("en-US")
        ' Sets the combo's only inner ComboBox. Its SelectedIndexChanged handler sets Couleur and
        ' raises SettingChanged, just as a user's pick would.
        tab.UcLibBackgroundColor.Controls.OfType(Of ComboBox)().Single().SelectedItem = "GlobalColor4"
        Assert.Equal("GlobalColor4", txt.BgColorStr)
        Assert.Equal({"Text1"}, kernel.UndoList)
        Assert.Equal({"Text1"}, kernel.Reflected)
    End Sub

    <Fact>
    Public Sub ResetReloadsFromAnotherObjectAndLaterEditsGoToIt()
        Dim tab As TabTxt = OpenTab("en-US")
        ' The constructor registers Text2 in kernel.Objects, so a reflect can find it by name.
        Dim other As New CLMTxt(kernel, "Text2") With {.hyperitalic = True}
        ' Reset must load Text2 without recording an edit. Later edits must go to Text2, leaving
        ' Text1 untouched.
        tab.Reset(other)
        Assert.True(Find(Of CheckBox)(tab, "CheckItalic").Checked)
        Assert.Empty(kernel.UndoList)
        Find(Of CheckBox)(tab, "CheckBold").Checked = True
        Assert.True(other.hyperbold)
        Assert.False(txt.hyperbold)
        Assert.Equal({"Text2"}, kernel.UndoList)
    End Sub
End Class
