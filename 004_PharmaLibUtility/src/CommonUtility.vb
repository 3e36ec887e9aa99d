''' <summary>
''' 共通ユーティリティ
''' ※DY1201.8.vb が Imports しているが、呼ばれているメンバーはない。
''' </summary>
Public Module CommonUtility
End Module
