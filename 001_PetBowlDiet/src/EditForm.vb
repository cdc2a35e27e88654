' Rich-text editor window that loads RTF or plain text, edits it with bold, italic, underline and
' bullet toggles, and hands the result back through a caller-supplied delegate. Start_Edit must
' run first: it shows the form, loads the text, stores the delegate and sets read-only or editable
' mode. Aggiorna_testo sends the current RTF with code 1, and the exit button sends it with code
' 0. Every close that is not cancelled sends an empty string with code 2. A close with unsaved
' changes asks for confirmation before any of this happens.
Imports System.Windows.Forms
Imports System.Drawing

Public Class EditForm
    Public Event Modifica_testo(ByVal t As String)
    Public Event Fine_modifica_testo(ByVal t As String)
    ''' <summary>
    ''' Callback set by Start_Edit; it receives the text plus a code: 1 from Aggiorna_testo, 0 from
    ''' Esci_testo, 2 from FormClosing.
    ''' </summary>
    Public punt_sub_testo As puntatore_testo
    ''' <summary>
    ''' True means editable; only then do Aggiorna_testo and Esci_testo call the delegate.
    ''' </summary>
    Public leggiescrivi As Boolean
    ''' <summary>
    ''' Baseline RTF that FormClosing compares with the control's current RTF to detect unsaved
    ''' changes.
    ''' </summary>
    Public original_text As String

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        ' Copies plain text only, so formatting is not put on the clipboard; an empty selection
        ' leaves the clipboard untouched.
        If RichTextBox1.SelectedText <> "" Then Clipboard.SetDataObject(RichTextBox1.SelectedText)
    End Sub

    Private Sub IncollaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncollaToolStripMenuItem.Click
        Dim z As IDataObject = Clipboard.GetDataObject()
        ' Pastes only the text format, replacing the selection, so pasted content carries no
        ' formatting.
        If z.GetDataPresent(DataFormats.Text) Then RichTextBox1.SelectedText = CStr(z.GetData(DataFormats.Text))
    End Sub

    Private Sub SelezionaTuttoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelezionaTuttoToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub

    Private Sub BtnBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBold.Click
        ' SelectionFont is Nothing when the selection spans several fonts.
        If Not RichTextBox1.SelectionFont Is Nothing Then
            If RichTextBox1.SelectionFont.Bold Then
                ' The bold bit is known to be set here, so Xor clears it and keeps the other style
                ' bits.
                RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Xor FontStyle.Bold)
            Else
                RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Or FontStyle.Bold)
            End If
        Else
            ' For a mixed selection, the first character's font is borrowed and the whole
            ' selection gets Bold as its only style. For example, if the first character is italic
            ' 10pt, the selection becomes bold non-italic 10pt.
            Dim sstart As Integer = RichTextBox1.SelectionStart, slength As Integer = RichTextBox1.SelectionLength
            RichTextBox1.Select(sstart, 1)
            Dim fo As Font = RichTextBox1.SelectionFont
            RichTextBox1.Select(sstart, slength)
            RichTextBox1.SelectionFont = New Font(fo, FontStyle.Bold)
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub BtnItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnItalic.Click
        ' Same toggle scheme as BtnBold_Click, applied to the italic bit.
        If Not RichTextBox1.SelectionFont Is Nothing Then
            If RichTextBox1.SelectionFont.Italic Then
                RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Xor FontStyle.Italic)
            Else
                RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Or FontStyle.Italic)
            End If
        Else
            Dim sstart As Integer = RichTextBox1.SelectionStart, slength As Integer = RichTextBox1.SelectionLength
            RichTextBox1.Select(sstart, 1)
            Dim fo As Font = RichTextBox1.SelectionFont
            RichTextBox1.Select(sstart, slength)
            RichTextBox1.SelectionFont = New Font(fo, FontStyle.Italic)
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub BtnUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnderline.Click
        ' Same toggle scheme as BtnBold_Click, applied to the underline bit.
        If Not RichTextBox1.SelectionFont Is Nothing Then
            If RichTextBox1.SelectionFont.Underline Then
                RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Xor FontStyle.Underline)
            Else : RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont, RichTextBox1.SelectionFont.Style Or FontStyle.Underline)
            End If
        Else
            Dim sstart As Integer = RichTextBox1.SelectionStart, slength As Integer = RichTextBox1.SelectionLength
            RichTextBox1.Select(sstart, 1)
            Dim fo As Font = RichTextBox1.SelectionFont
            RichTextBox1.Select(sstart, slength)
            RichTextBox1.SelectionFont = New Font(fo, FontStyle.Underline)
        End If
        RichTextBox1.Focus()
    End Sub


    Private Sub BtnItemize_Click(sender As Object, e As EventArgs) Handles BtnItemize.Click
        ' Toggles bullets on the selection, with a 10-pixel indent when on; a mixed-font selection
        ' always turns them on.
        If Not RichTextBox1.SelectionFont Is Nothing Then
            If RichTextBox1.SelectionBullet Then
                RichTextBox1.SelectionBullet = False
                RichTextBox1.BulletIndent = 0
            Else
                RichTextBox1.SelectionBullet = True
                RichTextBox1.BulletIndent = 10
            End If
        Else
            Dim sstart As Integer = RichTextBox1.SelectionStart, slength As Integer = RichTextBox1.SelectionLength
            RichTextBox1.Select(sstart, 1)
            Dim fo As Font = RichTextBox1.SelectionFont
            RichTextBox1.Select(sstart, slength)
            RichTextBox1.SelectionBullet = True
            RichTextBox1.BulletIndent = 10
        End If
        RichTextBox1.Focus()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        ' Resetting the baseline first makes FormClosing see no change, so Close below does not
        ' prompt.
        original_text = RichTextBox1.Rtf
        ' Sends the RTF with code 0 before Close, which then sends "" with code 2.
        Esci_testo()
        Me.Close()
    End Sub

    Public Sub Start_Edit(ByVal testo As String, ByVal edit As Boolean, ByVal p As puntatore_testo)
        Me.Show()
        original_text = testo
        Try
            ' Input that is not valid RTF makes this throw, so it is loaded as plain text instead.
            RichTextBox1.Rtf = original_text
        Catch ex As Exception
            RichTextBox1.Text = original_text
        End Try
        ' FormClosing compares with the control's own RTF of the loaded text.
        original_text = RichTextBox1.Rtf
        ' The callback and mode are set only after Show and loading, so the form is visible before
        ' buttons reflect the mode.
        punt_sub_testo = p
        leggiescrivi = edit
        If leggiescrivi Then
            RichTextBox1.ReadOnly = False
            BtnBold.Enabled = True
            BtnItalic.Enabled = True
            BtnUnderline.Enabled = True
            BtnItemize.Enabled = True
            BtnExit.Text = "Salva ed esci"
        Else
            RichTextBox1.ReadOnly = True
            BtnBold.Enabled = False
            BtnItalic.Enabled = False
            BtnUnderline.Enabled = False
            BtnItemize.Enabled = False
            BtnExit.Text = "Chiudi"
        End If
    End Sub

    Public Sub Aggiorna_testo()
        ' Pushes the current RTF with code 1 without closing; it does nothing in read-only mode.
        If leggiescrivi Then punt_sub_testo.Invoke(RichTextBox1.Rtf, 1)
    End Sub

    Public Sub Esci_testo()
        If leggiescrivi Then punt_sub_testo.Invoke(RichTextBox1.Rtf, 0)
    End Sub

    Private Sub EditForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any formatting or text change makes the RTF differ from the baseline and triggers the
        ' prompt.
        If Not original_text.Equals(RichTextBox1.Rtf) Then
            Dim mstr As String = "La finestra attuale verrà chiusa causando la perdita dei dati non salvati." + Environment.NewLine + "Procedere comunque?"
            Dim title As String = "Attenzione - Chiusura finestra"
            If MessageBox.Show(mstr, title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                ' Cancelling returns early, so the delegate is not told about a close that did not
                ' happen.
                e.Cancel = True
                Return
            End If
        End If
        ' Runs in both modes, unlike codes 0 and 1.
        punt_sub_testo.Invoke("", 2)
    End Sub

    ''' <summary>
    ''' Signature for the callback: text first, then the integer code described at punt_sub_testo.
    ''' </summary>
    Public Delegate Sub puntatore_testo(t As String, i As Integer)
End Class
