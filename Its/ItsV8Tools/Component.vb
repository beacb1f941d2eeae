' ItsV8Tools.Component の名前空間（033 の Imports が参照する。型は使われないので中身は持たない）
Namespace ItsV8Tools.Component
    Friend Module 名前空間
    End Module
End Namespace
