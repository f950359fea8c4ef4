''' <summary>
''' Exposes one public Boolean constant, set to True, that can be read anywhere in the project;
''' changing it requires recompiling.
''' </summary>
Module xDefine

    ''******************************************************************************
    'Module         :   xDefine
    'Description    :   コンパイル制御
    '********************************************************************************
    Public Const FC_IS_データ移行 As Boolean = True

End Module
