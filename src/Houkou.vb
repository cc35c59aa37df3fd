'※大文字小文字区別あり(横棒は2つ半)
Public Enum Houkou
    ''' <summary>
    ''' Members take 0, 1 and 2 in this order; reordering changes their integer values.
    ''' </summary>
    xy_z '水平面
    xz_y '縦断面（橋軸方向）
    yz_x '横断面
End Enum
