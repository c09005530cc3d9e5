''' <summary>
''' Holds a sized array of strings, read and written through the default indexer. Because VB array
''' bounds are inclusive, a size n gives indices 0 to n (the default 20 gives 21 slots), and other
''' indices throw. ChangeSize reallocates without Preserve, so it clears every stored value and
''' should be called before filling items.
''' </summary>
Public Class UserTextField


    Private count As Integer  '配列宣言　基本サイズ
    Private mStringArray(count) As String
    '配列Index 読み込み用
    Default Public Property Item(ByVal i As Integer) As String
        Set(ByVal Value As String)
            mStringArray(i) = Value
        End Set
        Get
            Return mStringArray(i)
        End Get
    End Property

    Public Sub ChangeSize(ByVal cnt As Integer)
        count = cnt
        ReDim mStringArray(count)
    End Sub
    Public Sub New(ByVal cnt As Integer)

        'サイズ変更の場合
        count = cnt
        '配列の再定義
        ReDim mStringArray(count)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub


    Public Sub New()

        'デフォルト　1バイト文字換算で基本サイズにのみ対応する
        count = 20
        '配列の再定義
        ReDim mStringArray(count)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub


End Class
