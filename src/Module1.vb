Module Module1

    'カラーバリエーションの番号 (0 = Windows の設定)
    Public ColorVariation As Integer

    '色調の段階 (0 = 明るい側、8 = アクセント色)
    Public R1(8) As Short
    Public G1(8) As Short
    Public B1(8) As Short

End Module
