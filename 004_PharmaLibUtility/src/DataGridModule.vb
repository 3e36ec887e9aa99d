''' <summary>
''' 一覧（グリッド）関連の共通処理
''' ※FY2300.3.vb が Imports しているが、呼ばれているメンバーはない。
''' </summary>
Public Module DataGridModule
End Module
