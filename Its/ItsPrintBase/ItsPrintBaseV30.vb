' ItsPrintBaseV30 の名前空間（001・033 の Imports が参照する。型は使われないので中身は持たない）
Namespace ItsPrintBaseV30
    Friend Module 名前空間
    End Module
End Namespace
