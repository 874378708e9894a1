' Saves the form's field values when it closes, after asking the user to confirm the exit.
' FormClosing runs first and shows a Yes/No prompt, so a No answer cancels the close, FormClosed
' never fires, and nothing is saved. On a confirmed close, each combo box, text box, check box and
' numeric field is written under the "AppCan" settings, and the AR/AC pair may also be stored.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' SaveSetting writes to the current user's registry under the VB program settings key,
        ' with "AppCan" as the application and the second argument as the section.
        SaveSetting("AppCan", "nli", "Last", Me.ComboMemo.Text)
        SaveSetting("AppCan", "nor", "Last", Me.ComboOrdre.Text)

        SaveSetting("AppCan", "dosc", "ncLast", Me.CBNumCompte.Text)
        SaveSetting("AppCan", "dosc", "nomcLast", Me.CBNomTitulaire.Text)

        SaveSetting("AppCan", "PersoEnv", "e1Last", Me.ComboBox1.Text)
        SaveSetting("AppCan", "PersoEnv", "e2Last", Me.ComboBox2.Text)
        SaveSetting("AppCan", "PersoEnv", "e3Last", Me.ComboBox2a.Text)
        SaveSetting("AppCan", "PersoEnv", "e4Last", Me.ComboBox2b.Text)

        SaveSetting("AppCan", "PersoEnv", "d1Last", Me.ComboDest1.Text)
        SaveSetting("AppCan", "PersoEnv", "d2Last", Me.ComboDest2.Text)
        SaveSetting("AppCan", "PersoEnv", "d3Last", Me.ComboDest3.Text)
        SaveSetting("AppCan", "PersoEnv", "d4Last", Me.ComboDest4.Text)
        SaveSetting("AppCan", "PersoEnv", "d5Last", Me.ComboDest5.Text)

        SaveSetting("AppCan", "pers", "c1", Me.TextBox6.Text)
        SaveSetting("AppCan", "pers", "c2", Me.TextBox7.Text)
        SaveSetting("AppCan", "pers", "c3", Me.TextBox8.Text)
        SaveSetting("AppCan", "pers", "c4", Me.TextBox9.Text)
        SaveSetting("AppCan", "pers", "c5", Me.TextBox10.Text)
        SaveSetting("AppCan", "pers", "c6", Me.TextBox11.Text)
        SaveSetting("AppCan", "pers", "c7", Me.TextBox12.Text)
        SaveSetting("AppCan", "pers", "c8", Me.TextBox13.Text)
        SaveSetting("AppCan", "pers", "c9", Me.TextBox14.Text)
        SaveSetting("AppCan", "pers", "c10", Me.TextBox15.Text)

        ' CheckState becomes 0 for unchecked, 1 for checked or 2 for indeterminate, and that digit
        ' is stored as text.
        SaveSetting("AppCan", "pers", "log1", CStr(CInt(CheckBox26.CheckState)))
        SaveSetting("AppCan", "pers", "log2", CStr(CInt(CheckBox27.CheckState)))

        ' Decimal.ToString uses the current culture, so 12.5 may be stored as "12,5".
        SaveSetting("AppCan", "pers", "haut", Me.NumericUpDown1.Value.ToString)
        SaveSetting("AppCan", "pers", "lar", Me.NumericUpDown2.Value.ToString)

        ' VB's Or evaluates both sides, so the AC + "A" setting is read even when AC is non-empty.
        If ((AC <> "") Or (GetSetting("AppCan", "pers", AC + "A", "0") <> "0")) Then
            ' AR "12" and AC "34" store "12-34" under key "34". An empty AC gives no key to store under.
            If AC <> "" Then SaveSetting("AppCan", "pers", AC, AR + "-" + AC)
        End If

    End Sub

    '-----------------------------------------------------------------
    Private Sub Form1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Starting from the incoming Cancel value means a Yes answer keeps any cancellation
        ' already requested.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Msg As String

        Msg = "Voulez-vous vraiment quitter ?"

        If MsgBox(Msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Chèque Express Canada") = MsgBoxResult.No Then Cancel = True

        ' Only a No answer sets Cancel here, which keeps the form open.
        eventArgs.Cancel = Cancel

    End Sub

End Class
