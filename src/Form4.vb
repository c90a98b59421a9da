' Lets the user pick one of twelve window color themes, each identified by an integer code from 0
' to 11 held in the shared ColorVariation. On load, the stored code selects the matching list
' entry. Choosing an entry maps its text back to a code and calls ColorChange. ColorChange sets
' the toolstrip renderer, paints Form1, Form2, Form3 and this form with one background color,
' fills the shared R1, G1 and B1 arrays at indexes 0 and 8, derives indexes 1 to 7 between them,
' and saves the code. The list texts in the load handler and the selection handler must match
' exactly, or a choice falls back to code 0.
Option Strict On
Option Explicit On
Public Class Form4
    Private Sub Form4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the dialog 20 pixels right of and below Form1's current position.
        Me.Top = Form1.Top + 20
        Me.Left = Form1.Left + 20
        Me.Label1.Text = My.Application.Info.AssemblyName & " のウインドウ色調を設定します。"

        'カラーバリエーションの読み込み
        Select Case ColorVariation
            ' Setting ListBox1.Text selects the item with the same text, which raises
            ' SelectedIndexChanged and so runs ColorChange on load; a code outside 0 to 11 matches
            ' no case and selects nothing.
            Case 0
                ListBox1.Text = "Windows の設定"
            Case 1
                ListBox1.Text = "ライトブルー"
            Case 2
                ListBox1.Text = "ライトグリーン"
            Case 3
                ListBox1.Text = "ライトレッド"
            Case 4
                ListBox1.Text = "ライトピンク"
            Case 5
                ListBox1.Text = "ライトイエロー"
            Case 6
                ListBox1.Text = "ライトシアン"
            Case 7
                ListBox1.Text = "ライトオレンジ"
            Case 8
                ListBox1.Text = "ライトイエローグリーン"
            Case 9
                ListBox1.Text = "ライトエメラルド"
            Case 10
                ListBox1.Text = "ライトパープル"
            Case 11
                ListBox1.Text = "ライトシルバー"
        End Select


    End Sub

    ''' <summary>
    ''' Only closes; each selection is already applied and saved, so there is no separate confirm
    ''' step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Turns the displayed text back into its code, the reverse of the table in the load
        ' handler; unmatched text gives code 0.
        Select Case ListBox1.SelectedItem.ToString
            Case "Windows の設定"
                ColorVariation = 0
            Case "ライトブルー"
                ColorVariation = 1
            Case "ライトグリーン"
                ColorVariation = 2
            Case "ライトレッド"
                ColorVariation = 3
            Case "ライトピンク"
                ColorVariation = 4
            Case "ライトイエロー"
                ColorVariation = 5
            Case "ライトシアン"
                ColorVariation = 6
            Case "ライトオレンジ"
                ColorVariation = 7
            Case "ライトイエローグリーン"
                ColorVariation = 8
            Case "ライトエメラルド"
                ColorVariation = 9
            Case "ライトパープル"
                ColorVariation = 10
            Case "ライトシルバー"
                ColorVariation = 11
            Case Else
                ColorVariation = 0
        End Select
        ' Applies and saves the theme on every selection change, not only when the dialog closes.
        ColorChange() 'メニューバー等の色の設定
    End Sub

    ''' <summary>
    ''' Reads ColorVariation, which must already hold the code; a code outside 0 to 11 is reset to 0
    ''' and treated like the Windows setting.
    ''' </summary>
    Public Sub ColorChange()
        If ColorVariation = 0 Then
            ' Code 0 returns toolstrips to the standard professional look, replacing any renderer
            ' installed by another code; other codes build a ToolStripProfessionalRenderer with a
            ' CustomProfessionalRenderer passed as its color table.
            ToolStripManager.RenderMode = System.Windows.Forms.ToolStripManagerRenderMode.Professional
        Else
            System.Windows.Forms.ToolStripManager.Renderer = New System.Windows.Forms.ToolStripProfessionalRenderer(New CustomProfessionalRenderer) 'メニューバーの処理
        End If

        ' Each case sets the shared background and the two ends of the ramp computed below, with
        ' index 8 as the far end and index 0 as the near end; for codes 1 to 11, index 0 is always
        ' white.
        Select Case ColorVariation
            Case 0
                ColorChange_main(SystemColors.Control.R, SystemColors.Control.G, SystemColors.Control.B)
                R1(8) = SystemColors.GrayText.R
                G1(8) = SystemColors.GrayText.G
                B1(8) = SystemColors.GrayText.B
                R1(0) = SystemColors.Window.R
                G1(0) = SystemColors.Window.G
                B1(0) = SystemColors.Window.B
            Case 1
                ColorChange_main(&HED, &HF0, &HF5)
                R1(8) = &H0
                G1(8) = &H40
                B1(8) = &HFF
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 2
                ColorChange_main(&HED, &HF5, &HED)
                R1(8) = &H0
                G1(8) = &HFF
                B1(8) = &H0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 3
                ColorChange_main(&HF5, &HED, &HED)
                R1(8) = &HFF
                G1(8) = &H0
                B1(8) = &H0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 4
                ColorChange_main(&HF5, &HED, &HF5)
                R1(8) = &HFF
                G1(8) = &H0
                B1(8) = &HC0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 5
                ColorChange_main(&HF5, &HF5, &HED)
                R1(8) = &HFF
                G1(8) = &HC0
                B1(8) = &H0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 6
                ColorChange_main(&HED, &HF2, &HF5)
                R1(8) = &H0
                G1(8) = &HC0
                B1(8) = &HFF
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 7
                ColorChange_main(&HF5, &HF0, &HED)
                R1(8) = &HFF
                G1(8) = &H80
                B1(8) = &H0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 8
                ColorChange_main(&HF0, &HF5, &HED)
                R1(8) = &H80
                G1(8) = &HFF
                B1(8) = &H0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 9
                ColorChange_main(&HED, &HF5, &HF0)
                R1(8) = &H0
                G1(8) = &HFF
                B1(8) = &H80
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 10
                ColorChange_main(&HF0, &HED, &HF5)
                R1(8) = &H80
                G1(8) = &H0
                B1(8) = &HFF
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case 11
                ColorChange_main(&HF5, &HF5, &HF5)
                R1(8) = &HC0
                G1(8) = &HC0
                B1(8) = &HC0
                R1(0) = &HFF
                G1(0) = &HFF
                B1(0) = &HFF
            Case Else
                ' Resets the shared code to 0, so the value saved at the end is one the load
                ' handler can show, then repeats the colors of code 0.
                ColorVariation = 0
                ColorChange_main(SystemColors.Control.R, SystemColors.Control.G, SystemColors.Control.B)
                R1(8) = SystemColors.GrayText.R
                G1(8) = SystemColors.GrayText.G
                B1(8) = SystemColors.GrayText.B
                R1(0) = SystemColors.Window.R
                G1(0) = SystemColors.Window.G
                B1(0) = SystemColors.Window.B
        End Select
        '明色とコントラストの変更
        ' Indexes 1 to 7 step linearly from index 0 towards index 8 in eighths. For code 1, the
        ' green value at index 1 is 64 + (255 - 64) * 7/8 = 231.125, which becomes 231.
        R1(1) = CShort(R1(8) + (R1(0) - R1(8)) * (7 / 8))
        G1(1) = CShort(G1(8) + (G1(0) - G1(8)) * (7 / 8))
        B1(1) = CShort(B1(8) + (B1(0) - B1(8)) * (7 / 8))
        R1(2) = CShort(R1(8) + (R1(0) - R1(8)) * (6 / 8))
        G1(2) = CShort(G1(8) + (G1(0) - G1(8)) * (6 / 8))
        B1(2) = CShort(B1(8) + (B1(0) - B1(8)) * (6 / 8))
        R1(3) = CShort(R1(8) + (R1(0) - R1(8)) * (5 / 8))
        G1(3) = CShort(G1(8) + (G1(0) - G1(8)) * (5 / 8))
        B1(3) = CShort(B1(8) + (B1(0) - B1(8)) * (5 / 8))
        ' CShort rounds halves to the even integer. For code 11, index 4 is 192 + (255 - 192) *
        ' 4/8 = 223.5, which becomes 224.
        R1(4) = CShort(R1(8) + (R1(0) - R1(8)) * (4 / 8))
        G1(4) = CShort(G1(8) + (G1(0) - G1(8)) * (4 / 8))
        B1(4) = CShort(B1(8) + (B1(0) - B1(8)) * (4 / 8))
        R1(5) = CShort(R1(8) + (R1(0) - R1(8)) * (3 / 8))
        G1(5) = CShort(G1(8) + (G1(0) - G1(8)) * (3 / 8))
        B1(5) = CShort(B1(8) + (B1(0) - B1(8)) * (3 / 8))
        R1(6) = CShort(R1(8) + (R1(0) - R1(8)) * (2 / 8))
        G1(6) = CShort(G1(8) + (G1(0) - G1(8)) * (2 / 8))
        B1(6) = CShort(B1(8) + (B1(0) - B1(8)) * (2 / 8))
        R1(7) = CShort(R1(8) + (R1(0) - R1(8)) * (1 / 8))
        G1(7) = CShort(G1(8) + (G1(0) - G1(8)) * (1 / 8))
        B1(7) = CShort(B1(8) + (B1(0) - B1(8)) * (1 / 8))

        ' Only the code is saved; this method rebuilds the colors from it on each call.
        My.Settings.ColorVariation = ColorVariation
        My.Settings.Save()
    End Sub

    Private Sub ColorChange_main(ByVal R As Integer, ByVal G As Integer, ByVal B As Integer)
        ' Color.FromArgb throws outside 0 to 255. Every caller passes either SystemColors components
        ' or literals up to &HF5.
        Dim MColor = Color.FromArgb(R, G, B)
        ' Gives all four forms the same background, so their backgrounds stay the same color after
        ' each change.
        Form1.BackColor = MColor
        Form2.BackColor = MColor
        Form3.BackColor = MColor
        Me.BackColor = MColor
    End Sub
End Class
