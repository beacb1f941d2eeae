' ItsSearchV30 の名前空間（001・032・033 の Imports が参照する。型は使われないので中身は持たない）
Namespace ItsSearchV30.ItsSearch
    Friend Module 名前空間
    End Module
End Namespace
