' A property tab that shows a text object's marquee, bold, italic, underline, background colour
' and text colour, and writes the user's edits back to that object. The constructor sets the
' thread culture, stores the object, gets its kernel and splits the language tag. Init then fills
' the controls once and raises m_blnInitDone. Each change handler checks that flag, pushes an undo
' entry on the kernel, sets the property and then calls ReflectPropertyChange with the object's
' name. Reset clears the flag so that Init reloads the tab for another text object.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Math
Imports LMUtilRes11
Imports LMWebCreatorKernelRes11
Imports LMWebCreatorCommon

Public Class TabTxt

    Public KernelUtil As New LMWebCreatorKernelRes11.Util

    Public m_txt As LMHypTxtWRP11.CLMTxt
    Public m_kernel As LMHypKernelWrp11.CLMKernel
    Public lang As String
    Public slang As String


    Dim ResMan As New Resources.ResourceManager("LMWebCreatorTxtRes11.strings", Me.GetType.Assembly)

    Public Sub New(ByRef texte As LMHypTxtWRP11.CLMTxt, ByVal lang As String)
        MyBase.New()
        ' The culture is set before InitializeComponent so that the designer's resources load in
        ' that language.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(lang)
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(lang)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_txt = texte
        m_txt.GetKernel(m_kernel)
        ' The tag needs a hyphen: "fr-FR" gives lang "fr" and slang "FR", while a tag with no
        ' hyphen makes temp(1) fail.
        Dim temp() As String = lang.Split("-")
        Me.lang = temp(0)
        slang = temp(1)
        If Context.CoreCtx.IsMobile = False Then PanelName.Visible = False

        LMInitControls(Controls)


    End Sub

    Private Sub FillTxtTab()


        UcLibBackgroundColor.Couleur = m_txt.BgColorStr
        CheckMarquee.Checked = m_txt.marquee
        CheckBold.Checked = m_txt.hyperbold
        CheckItalic.Checked = m_txt.hyperitalic
        CheckUnderline.Checked = m_txt.hyperunderline

    End Sub
    ''' <summary>
    ''' FillTxtTab raises CheckedChanged as it sets the boxes. Without this flag, that would push
    ''' undo entries and write the values back to the object.
    ''' </summary>
    Dim m_blnInitDone As Boolean = False
    Public Sub Init()

        ' Repeated calls do nothing until Reset clears the flag.
        If m_blnInitDone Then Exit Sub

        UcLibBackgroundColor.Init(m_kernel)
        ' The kernel is fetched again so that, after Reset, it belongs to the new text object.
        m_txt.GetKernel(m_kernel)
        UcManageNameAndAlt1.Init(m_kernel, m_txt, "Text")

        FillTxtTab()

        ' The flag is set last, so filling the controls never counts as a user edit.
        m_blnInitDone = True

    End Sub
    Public Sub Reset(ByRef texte As LMHypTxtWRP11.CLMTxt)
        m_blnInitDone = False

        m_txt = texte
        Init()
    End Sub
    Private Sub CheckMarquee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMarquee.CheckedChanged
        If m_blnInitDone Then
            ' The undo entry is pushed before the change so that undo can restore the old value.
            m_kernel.PushUndoModifyObject(m_txt, 0)
            m_txt.marquee = CheckMarquee.Checked
            m_kernel.ReflectPropertyChange(m_txt.ObjectName)
        End If
    End Sub

    Private Sub CheckBold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBold.CheckedChanged
        If m_blnInitDone Then
            m_kernel.PushUndoModifyObject(m_txt, 0)
            m_txt.hyperbold = CheckBold.Checked
            m_kernel.ReflectPropertyChange(m_txt.ObjectName)
        End If
    End Sub

    Private Sub CheckItalic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckItalic.CheckedChanged
        If m_blnInitDone Then
            m_kernel.PushUndoModifyObject(m_txt, 0)
            m_txt.hyperitalic = CheckItalic.Checked
            m_kernel.ReflectPropertyChange(m_txt.ObjectName)
        End If
    End Sub

    Private Sub CheckUnderline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUnderline.CheckedChanged
        If m_blnInitDone Then
            m_kernel.PushUndoModifyObject(m_txt, 0)
            m_txt.hyperunderline = CheckUnderline.Checked
            m_kernel.ReflectPropertyChange(m_txt.ObjectName)
        End If
    End Sub

    Private Sub ButChooseTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButChooseTextColor.Click
        Dim red, green, blue As Integer
        Call m_txt.GetHyperColor(red, green, blue)
        Dim couleur As New Color
        ' FromArgb with three components gives an opaque colour, and couleur serves as both the
        ' dialog's start value and its result.
        couleur = Color.FromArgb(red, green, blue)

        ' The undo entry and the change happen only when ChooseColor returns True.
        If KernelUtil.ChooseColor(m_kernel, Application.OpenForms(0), couleur, couleur) Then
            m_kernel.PushUndoModifyObject(m_txt, 0)
            m_txt.SetHyperColor(couleur.R, couleur.G, couleur.B)
            m_kernel.ReflectPropertyChange(m_txt.ObjectName)
        End If
    End Sub

    Private Sub UcLibBackgroundColor_SettingChanged() Handles UcLibBackgroundColor.SettingChanged

        If m_blnInitDone Then
            m_kernel.PushUndoModifyObject(m_txt, 0)
            m_txt.BgColorStr = UcLibBackgroundColor.Couleur
            m_kernel.ReflectPropertyChange(m_txt.ObjectName)
        End If
    End Sub

End Class
