' ItsCustomV3 の名前空間（038 の using が参照する。型は使われないので中身は持たない）
Namespace ItsCustomV3
    ''' <summary>
    ''' Friend keeps this empty module out of other assemblies; only the namespace is visible.
    ''' </summary>
    Friend Module 名前空間
    End Module
End Namespace

Namespace ItsCustomV3.CtrlFree
    Friend Module 名前空間
    End Module
End Namespace

Namespace ItsCustomV3.BaseClass
    Friend Module 名前空間
    End Module
End Namespace
