Imports System.Reflection
Imports DevExpress.Utils.About
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors
Imports Xunit

''' <summary>DevExpress/src: the About dialogs (no licence installed) and XtraForm.</summary>
Public Class AboutTests

    ''' <summary>
    ''' AboutForm.Show runs inside TestUi.Answering, whose callback receives the open dialog and
    ''' reads it before closing it. Answering returns the strings it collected, and with the dialog
    ''' handled by the callback that list must be empty.
    ''' </summary>
    <Fact>
    Public Sub AboutFormShowsTrialSerialAndTypesVersionAndClosesOnEscape()
        Dim texts As List(Of String) = Nothing, version As String = Nothing, closing As Boolean
        Dim others = TestUi.Answering(Sub() AboutForm.Show(GetType(FactAttribute), ProductKind.XtraGrid),
            Function(f)
                texts = f.Controls.OfType(Of LabelInfo)().Single().Texts.Select(Function(t) t.Text).ToList()
                ' Version is a non-public instance property, read by reflection; it must be
                ' "version " plus the assembly version of the type passed to Show.
                version = CStr(f.GetType().GetProperty("Version", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                ' The callback returns closing, so it reports True only if the Escape key sent to
                ' OnKeyDown started closing the form.
                AddHandler f.FormClosing, Sub() closing = True
                ' Xvfb has no window manager to give the dialog the keyboard: the key goes to it directly.
                f.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.Escape)})
                Return closing
            End Function)
        Assert.Empty(others)
        Assert.Contains("-- TRIAL VERSION --", texts)
        Assert.Equal("version " & GetType(FactAttribute).Assembly.GetName().Version.ToString(), version)
        ' Above 96 DPI a font keeps its pixel size on the unscaled logo: 7 pt at 144 DPI gives 7 * 96 / 144.
        Dim checkFontDpi = GetType(AboutForm).GetMethod("CheckFontDpi", BindingFlags.NonPublic Or BindingFlags.Static)
        ' CheckFontDpi is static and private; with a scale of 96 / 144 = 0.667, the 7 pt font
        ' becomes 4.666 pt, which is compared with 4.67 to two places.
        Dim appearance As New DevExpress.Utils.AppearanceDefault(Color.Empty, Color.Empty, New Font(FontFamily.GenericSansSerif, 7))
        Assert.Equal(4.67, CType(checkFontDpi.Invoke(Nothing, {appearance, CSng(96 / 144)}), Font).Size, 2)
    End Sub

    <Fact>
    Public Sub DefaultKindGoesToAboutSN()
        ' With ProductKind.Default no AboutForm opens, and "[AboutSN]" is the one entry Answering
        ' collects.
        Assert.Equal({"[AboutSN]"}, TestUi.Answering(Sub() AboutForm.Show(GetType(FactAttribute), ProductKind.Default)))
    End Sub

    <Fact>
    Public Sub ShowStaticShowsNothingWhileStaticAboutIsNotAllowed()
        Assert.Empty(TestUi.Answering(AddressOf AboutProducts.ShowStatic))
    End Sub

    <Fact>
    Public Sub BackColorFallsBackToDefaultAppearanceAfterReset()
        ' ResetBackColor clears the explicit Red, so BackColor again comes from the default
        ' appearance, SystemColors.Control.
        Using f As New XtraForm
            f.BackColor = Color.Red
            f.ResetBackColor()
            Assert.Equal(SystemColors.Control, f.BackColor)
        End Using
    End Sub
End Class
