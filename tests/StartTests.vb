''' <summary>
''' Checks the main and settings windows as they first appear, and the cCrypt helper. Colours are
''' compared as ARGB integers with the skin that the stored SelectedSkinIndex picks from
''' frm_Settings.Skins, so the checks hold for any stored skin. The settings dialog is driven by
''' Mit_Dialogen, whose answer changes the skin and stop key and then cancels, after which the test
''' checks both windows and My.Settings.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainFormStartsWithStoredSkinAndLabels()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         ' The stored index selects the skin whose main, text and sub colours the
                         ' form must show.
                         Dim skin = Simple_Script_Creator.My.MyProject.Forms.frm_Settings.Skins(Simple_Script_Creator.My.Settings.SelectedSkinIndex)
                         Assert.Equal(skin.Hauptfarbe.ToArgb, f.BackColor.ToArgb)
                         Assert.Equal(skin.Textfarbe.ToArgb, f.gb_Scripts.ForeColor.ToArgb)
                         Assert.Equal(skin.Unterfarbe.ToArgb, f.dgv_Steps.BackgroundColor.ToArgb)
                         Assert.Equal("Run script", f.btn_RunScript.Text)
                         ' The step editing group must lie fully below the scripts group.
                         Assert.True(f.gb_EditStep.Top > f.gb_Scripts.Bottom)
                         Assert.Equal(6, f.ImageList1.Images.Count)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SettingsDialogOpensFilledAndItsSkinRecoloursBothWindows()
        UI.Ausführen(Sub()
                         Dim f As frm_Main = Haupt()
                         Dim einstellungen As frm_Settings = Nothing
                         Mit_Dialogen(Sub() f.btn_Settings.PerformClick(),
                                      Sub(d)
                                          einstellungen = d
                                          ' Picks index 1 unless it is already selected, and 2 in
                                          ' that case, so the skin always changes and the
                                          ' recolouring can be seen.
                                          einstellungen.cbb_Skins.SelectedIndex = If(einstellungen.cbb_Skins.SelectedIndex = 1, 2, 1)
                                          einstellungen.cbb_StopKey.SelectedItem = Keys.F11
                                          einstellungen.cbb_StopKeyModifier.SelectedValue = CInt(frm_Main.KeyModifier.Shift)
                                          ' The choice reaches the setting when the combo is left, as after a user's pick.
                                          einstellungen.ValidateChildren()
                                          ' The dialog closes with Cancel, yet the checks below
                                          ' expect the skin and stop key chosen above to be in
                                          ' effect already.
                                          d.DialogResult = DialogResult.Cancel
                                      End Sub)
                         Dim skin = einstellungen.Skins(Simple_Script_Creator.My.Settings.SelectedSkinIndex)
                         Assert.Equal(7, einstellungen.cbb_Skins.Items.Count)
                         Assert.Equal(New Object() {"English", "Deutsch"}, einstellungen.cbb_Language.Items.Cast(Of Object).ToArray)
                         Assert.Equal(2, einstellungen.il_Icons.Images.Count)
                         Assert.Equal(skin.Hauptfarbe.ToArgb, f.gb_Steps.BackColor.ToArgb)
                         Assert.Equal(skin.Hauptfarbe.ToArgb, einstellungen.TabPage1.BackColor.ToArgb)
                         Assert.Equal(skin.Textfarbe.ToArgb, einstellungen.gb_gen_Skin.ForeColor.ToArgb)
                         Assert.Equal(skin.Hauptfarbe, Simple_Script_Creator.My.Settings.Hauptfarbe)
                         Assert.Equal(Keys.F11, Simple_Script_Creator.My.Settings.StopKey)
                         ' 4 is the integer expected for the Shift modifier chosen above.
                         Assert.Equal(4, Simple_Script_Creator.My.Settings.StopKeyModifier)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CryptRoundTripAndWrongPassphrase()
        Dim c As New cCrypt
        c.Encrypt(256, "geheim", "mailconfig")
        Assert.NotEqual("geheim", c.EncryptedString)
        c.Decrypt(256, c.EncryptedString, "mailconfig")
        Assert.Equal("geheim", c.DecryptedString)
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Sub() c.Decrypt(256, c.EncryptedString, "falsch"))
    End Sub
End Class
