''' <summary>
''' Shows Dia_MsgBox as a caller does. Arguments: the mode (OK_ONLY or YesNo), the message, and
''' optionally True or False as the "apply to all" checkbox's starting tick. After the box closes it
''' prints 戻り値 and, when the checkbox was shown, 同処理適用フラグ, one a line.
''' </summary>
Module Program

    <STAThread>
    Sub Main(args As String())
        Using box As New Dia_MsgBox()
            box.MODE = CType([Enum].Parse(GetType(Dia_MsgBox.EN_MODE), args(0)), Dia_MsgBox.EN_MODE)
            box.MSG = args(1)
            If args.Length > 2 Then box.同処理適用フラグ = Boolean.Parse(args(2))
            box.ShowDialog()
            Console.WriteLine(box.戻り値.ToString())
            If args.Length > 2 Then Console.WriteLine(box.同処理適用フラグ)
        End Using
    End Sub

End Module
