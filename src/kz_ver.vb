''' <summary>
''' Fills an information dialog with two text blocks when it loads, and disposes of itself when
''' closed. On load, kzmain.TESTver chooses which greeting goes into TXT1, while TXT2 always gets
''' the same usage terms. Clicking VerOK closes the form, and the FormClosed handler then disposes
''' the instance, so each showing needs a new instance.
''' </summary>
Public Class kz_ver

    Private Sub VerOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerOK.Click
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' This runs on every close path, not only VerOK, so the title-bar close button also disposes
    ''' the form.
    ''' </summary>
    Private Sub kz_ver_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'フォームインスタンスの破棄
        Me.Dispose()
    End Sub

    Private Sub kz_ver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim buf, mes2 As String

        ' When TESTver is False, the thank-you text with update and contact lines is built;
        ' otherwise the trial notice is built, and it ends with the same contact lines.
        If kzmain.TESTver = False Then
            buf = " くじらだ５をご利用いただき、ありがとうございます。"
            buf += vbNewLine
            buf += vbNewLine + " 最新バージョン/改定記録"
            buf += vbNewLine + " http://www.valrenex.example/share/softin.html"
            buf += vbNewLine
            buf += vbNewLine + " 開発元　ギブソフト有限会社"
            buf += vbNewLine + " ホームページ　URL　http://www.valrenex.example/"
            buf += vbNewLine + " お問い合わせ　E-MAIL support@valrenex.example"
        Else
            buf = " 本システムは（くじらだ５）試用版です｡"
            buf += vbNewLine
            buf += vbNewLine + " ご使用になりたい場合は､弊社までご連絡ください。"
            buf += vbNewLine
            buf += vbNewLine + " ギブソフト有限会社"
            buf += vbNewLine + " 開発元　ギブソフト有限会社"
            buf += vbNewLine + " ホームページ　URL　http://www.valrenex.example/"
            buf += vbNewLine + " お問い合わせ　E-MAIL support@valrenex.example"
        End If

        TXT1.Text = buf

        ' The notice does not depend on TESTver, so both branches show the same three terms,
        ' separated by blank lines.
        mes2 = ""
        mes2 += " ◇ ソフトウェア使用の注意 ◇ " & vbNewLine
        mes2 += vbNewLine + " ①本ウェアソフトウェアはソフトウェアの購入者がハードウェアキーをセットしたコンピューターで使用できます｡ "
        mes2 += vbNewLine
        mes2 += vbNewLine + " ②このソフトウェアの内容および印刷物のすべては著作権法で保護されています｡無断複製､転用等は著作権法の罰則の対象となります｡"
        mes2 += vbNewLine
        mes2 += vbNewLine + " ③このソフトウェアを使用した際に発生したいかなる損失についても、当社は責任を負いません。また、それ以外の損失について、責任を負ういかなる場合でも、当社の責任は使用者がこのソフトウェアの使用料金として支払った金額を上限とします。"
        TXT2.Text = mes2
    End Sub
End Class
