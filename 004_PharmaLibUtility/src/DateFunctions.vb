''' <summary>
''' 日付の共通処理
''' ※FY2300.3.vb が Imports しているが、呼ばれているメンバーはない。
''' </summary>
Public Module DateFunctions
End Module
