Namespace Global.Keys.winapi
    ''' <summary>
    ''' showosk の mode。kioskconf は整数・文字列の両タブを表示する。
    ''' </summary>
    Friend Enum OSKTYPE
        kioskconf = 1
    End Enum
End Namespace
