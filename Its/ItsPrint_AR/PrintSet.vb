' ItsPrint_AR.PrintSet・ItsPrint の名前空間（036 の Imports が参照する。型は使われないので中身は持たない）
Namespace ItsPrint_AR.PrintSet
    Friend Module 名前空間
    End Module
End Namespace

Namespace ItsPrint
    Friend Module 名前空間
    End Module
End Namespace
