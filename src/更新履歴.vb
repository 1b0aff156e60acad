''' <summary>
''' Holds notes only; UpdateHistory contains no statements and does nothing when called.
''' </summary>
Module 更新履歴

    Public Sub UpdateHistory()

        ''    色がちょっとずつズレていく。
        ' -------------------------------------------------------------------------------
        ' 2022/12/08  21:36  今後は途中でロックビット法を使わず予定外の処理回数がかからないようにする。

    End Sub

End Module
