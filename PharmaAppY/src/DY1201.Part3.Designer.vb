Partial Class DY1201
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Border193 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border194 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border195 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border196 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border197 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border198 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border199 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border200 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border201 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border202 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border203 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border204 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border205 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border206 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border207 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border208 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border209 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border210 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border211 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border212 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border213 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border214 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border215 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border216 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border217 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border218 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border219 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border220 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border221 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border222 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border223 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border224 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border225 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border226 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border227 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField16 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField17 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField18 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField19 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Border193.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border193.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border193.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border193.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border194.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border194.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border194.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border194.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border195.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border195.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border195.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border195.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border196.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border196.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border196.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border196.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border197.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border197.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border197.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border197.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border198.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border198.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border198.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border198.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border199.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border199.Left = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border199.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border199.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border200.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border200.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border200.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border200.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border201.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border201.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border201.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border201.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border202.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border202.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border202.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border202.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border203.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border203.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border203.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border203.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border204.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border204.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border204.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border204.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border205.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border205.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border205.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border205.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border206.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border206.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border206.Right = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border206.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border207.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border207.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border207.Right = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border207.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border208.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border208.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border208.Right = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border208.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border209.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border209.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border209.Right = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border209.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border210.Bottom = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border210.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border210.Right = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border210.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border211.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border211.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border211.Right = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border211.Top = New GrapeCity.Win.Containers.Line(CType(1, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border212.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border212.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border212.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border212.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border213.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border213.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border213.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border213.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border214.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border214.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border214.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border214.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border215.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border215.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border215.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border215.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border216.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border216.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border216.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border216.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border217.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border217.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border217.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border217.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border218.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border218.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border218.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border218.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border219.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border219.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border219.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border219.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border220.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border220.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border220.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border220.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border221.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border221.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border221.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border221.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border222.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border222.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border222.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border222.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border223.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border223.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border223.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border223.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border224.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border224.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border224.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border224.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border225.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border225.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border225.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border225.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border226.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border226.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border226.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border226.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border227.Bottom = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border227.Left = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border227.Right = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Border227.Top = New GrapeCity.Win.Containers.Line(CType(6, GrapeCity.Win.Containers.LineStyle), System.Drawing.Color.Black)
        Me.gccTblGaiyo.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn9, Me.TableColumn10, Me.TableColumn12, Me.TableColumn11, Me.TableColumn13})
        Me.gccTblGaiyo.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow2, Me.TableRow3, Me.TableRow4, Me.TableRow5, Me.TableRow6, Me.TableRow7, Me.TableRow8, Me.TableRow9})
        Me.gccTblGaiyo.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 0), 1, 2, System.Drawing.SystemColors.Info, Border193, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 2), System.Drawing.Color.White, Border194, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 3), System.Drawing.SystemColors.Control, Border195, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 4), System.Drawing.Color.White, Border196, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 5), System.Drawing.SystemColors.Control, Border197, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 6), System.Drawing.Color.White, Border198, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 7), System.Drawing.SystemColors.Control, Border199, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 2), System.Drawing.Color.White, Border200, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 3), System.Drawing.SystemColors.Control, Border201, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 4), System.Drawing.Color.White, Border202, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 5), System.Drawing.SystemColors.Control, Border203, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 6), System.Drawing.Color.White, Border204, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 7), System.Drawing.SystemColors.Control, Border205, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 2), System.Drawing.Color.White, Border206, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 3), System.Drawing.SystemColors.Control, Border207, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 4), System.Drawing.Color.White, Border208, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 5), System.Drawing.SystemColors.Control, Border209, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 6), System.Drawing.Color.White, Border210, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 7), System.Drawing.SystemColors.Control, Border211, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), 1, 2, System.Drawing.SystemColors.Info, Border212, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), 1, 2, System.Drawing.SystemColors.Info, Border213, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), 1, 2, System.Drawing.SystemColors.Info, Border214, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 2), System.Drawing.Color.White, Border215, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 3), System.Drawing.SystemColors.Control, Border216, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 4), System.Drawing.Color.White, Border217, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 5), System.Drawing.SystemColors.Control, Border218, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 6), System.Drawing.Color.White, Border219, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 7), System.Drawing.SystemColors.Control, Border220, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Center, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 0), 1, 2, System.Drawing.SystemColors.Info, Border221, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 2), System.Drawing.Color.White, Border222, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 3), System.Drawing.SystemColors.Control, Border223, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 4), System.Drawing.Color.White, Border224, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 5), System.Drawing.SystemColors.Control, Border225, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 6), System.Drawing.Color.White, Border226, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 7), System.Drawing.SystemColors.Control, Border227, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTblGaiyo.Controls.Add(Me.cbxTypeG06, 0, 7)
        Me.gccTblGaiyo.Controls.Add(Me.cbxTypeG05, 0, 6)
        Me.gccTblGaiyo.Controls.Add(Me.cbxTypeG04, 0, 5)
        Me.gccTblGaiyo.Controls.Add(Me.cbxTypeG03, 0, 4)
        Me.gccTblGaiyo.Controls.Add(Me.cbxTypeG02, 0, 3)
        Me.gccTblGaiyo.Controls.Add(Me.GcLabel10, 1, 0)
        Me.gccTblGaiyo.Controls.Add(Me.cbxTypeG01, 0, 2)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGKaisu06, 4, 7)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGKaisu05, 4, 6)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGKaisu04, 4, 5)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGKaisu03, 4, 4)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGKaisu02, 4, 3)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGKaisu01, 4, 2)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGVal06, 1, 7)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGVal05, 1, 6)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGVal04, 1, 5)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGVal03, 1, 4)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGVal02, 1, 3)
        Me.gccTblGaiyo.Controls.Add(Me.gccNumGVal01, 1, 2)
        Me.gccTblGaiyo.Controls.Add(Me.cbxHindoG06, 3, 7)
        Me.gccTblGaiyo.Controls.Add(Me.cbxHindoG05, 3, 6)
        Me.gccTblGaiyo.Controls.Add(Me.cbxHindoG04, 3, 5)
        Me.gccTblGaiyo.Controls.Add(Me.cbxHindoG03, 3, 4)
        Me.gccTblGaiyo.Controls.Add(Me.cbxHindoG02, 3, 3)
        Me.gccTblGaiyo.Controls.Add(Me.cbxHindoG01, 3, 2)
        Me.gccTblGaiyo.Controls.Add(Me.GcLabel7, 3, 0)
        Me.gccTblGaiyo.Controls.Add(Me.GcLabel8, 2, 0)
        Me.gccTblGaiyo.Controls.Add(Me.cbxJitenG06, 2, 7)
        Me.gccTblGaiyo.Controls.Add(Me.cbxJitenG05, 2, 6)
        Me.gccTblGaiyo.Controls.Add(Me.cbxJitenG04, 2, 5)
        Me.gccTblGaiyo.Controls.Add(Me.cbxJitenG03, 2, 4)
        Me.gccTblGaiyo.Controls.Add(Me.cbxJitenG02, 2, 3)
        Me.gccTblGaiyo.Controls.Add(Me.cbxJitenG01, 2, 2)
        Me.gccTblGaiyo.Controls.Add(Me.GcLabel20, 0, 0)
        Me.gccTblGaiyo.Controls.Add(Me.GcLabel9, 4, 0)
        Me.gccTblGaiyo.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTblGaiyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccTblGaiyo.Location = New System.Drawing.Point(17, 59)
        Me.gccTblGaiyo.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblGaiyo.Name = "gccTblGaiyo"
        Me.gccTblGaiyo.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTblGaiyo.Size = New System.Drawing.Size(387, 245)
        Me.gccTblGaiyo.TabIndex = 1316
        Me.TableColumn10.Width = 19.22!
        Me.TableColumn13.Width = 20.01!
        CType(Me.TableRow4, GrapeCity.Win.Containers.TableItem).BackColor = System.Drawing.Color.Gainsboro
        Me.TableRow4.Height = 14.37!
        Me.cbxTypeG06.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxTypeG06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTypeG06.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxTypeG06.FormattingEnabled = True
        Me.cbxTypeG06.Items.AddRange(New Object() {"-選-", "貼用", "塗布", "点薬", "坐薬", "吸入", "他"})
        Me.cbxTypeG06.Location = New System.Drawing.Point(4, 214)
        Me.cbxTypeG06.Name = "cbxTypeG06"
        Me.cbxTypeG06.Size = New System.Drawing.Size(56, 24)
        Me.cbxTypeG06.TabIndex = 271
        '
        'cbxTypeG05
        '
        Me.cbxTypeG05.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxTypeG05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTypeG05.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxTypeG05.FormattingEnabled = True
        Me.cbxTypeG05.Items.AddRange(New Object() {"-選-", "貼用", "塗布", "点薬", "坐薬", "吸入", "他"})
        Me.cbxTypeG05.Location = New System.Drawing.Point(4, 179)
        Me.cbxTypeG05.Name = "cbxTypeG05"
        Me.cbxTypeG05.Size = New System.Drawing.Size(56, 24)
        Me.cbxTypeG05.TabIndex = 261
        '
        'cbxTypeG04
        '
        Me.cbxTypeG04.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxTypeG04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTypeG04.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxTypeG04.FormattingEnabled = True
        Me.cbxTypeG04.Items.AddRange(New Object() {"-選-", "貼用", "塗布", "点薬", "坐薬", "吸入", "他"})
        Me.cbxTypeG04.Location = New System.Drawing.Point(4, 144)
        Me.cbxTypeG04.Name = "cbxTypeG04"
        Me.cbxTypeG04.Size = New System.Drawing.Size(56, 24)
        Me.cbxTypeG04.TabIndex = 251
        '
        'cbxTypeG03
        '
        Me.cbxTypeG03.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxTypeG03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTypeG03.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxTypeG03.FormattingEnabled = True
        Me.cbxTypeG03.Items.AddRange(New Object() {"-選-", "貼用", "塗布", "点薬", "坐薬", "吸入", "他"})
        Me.cbxTypeG03.Location = New System.Drawing.Point(4, 109)
        Me.cbxTypeG03.Name = "cbxTypeG03"
        Me.cbxTypeG03.Size = New System.Drawing.Size(56, 24)
        Me.cbxTypeG03.TabIndex = 241
        '
        'cbxTypeG02
        '
        Me.cbxTypeG02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxTypeG02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTypeG02.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxTypeG02.FormattingEnabled = True
        Me.cbxTypeG02.Items.AddRange(New Object() {"-選-", "貼用", "塗布", "点薬", "坐薬", "吸入", "他"})
        Me.cbxTypeG02.Location = New System.Drawing.Point(4, 74)
        Me.cbxTypeG02.Name = "cbxTypeG02"
        Me.cbxTypeG02.Size = New System.Drawing.Size(56, 24)
        Me.cbxTypeG02.TabIndex = 231
        '
        'GcLabel10
        '
        Me.GcLabel10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel10.AutoSize = True
        Me.GcLabel10.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel10.CharSpacing = 10
        Me.GcLabel10.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel10.Location = New System.Drawing.Point(91, 8)
        Me.GcLabel10.Name = "GcLabel10"
        Me.GcLabel10.Size = New System.Drawing.Size(19, 19)
        Me.GcLabel10.TabIndex = 1350
        Me.GcLabel10.Text = "量"
        Me.GcLabel10.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.GcLabel10.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'cbxTypeG01
        '
        Me.cbxTypeG01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxTypeG01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTypeG01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxTypeG01.FormattingEnabled = True
        Me.cbxTypeG01.Location = New System.Drawing.Point(4, 39)
        Me.cbxTypeG01.Name = "cbxTypeG01"
        Me.cbxTypeG01.Size = New System.Drawing.Size(56, 24)
        Me.cbxTypeG01.TabIndex = 222
        '
        'cbxHindoG06
        '
        Me.cbxHindoG06.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindoG06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindoG06.Enabled = False
        Me.cbxHindoG06.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindoG06.FormattingEnabled = True
        Me.cbxHindoG06.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindoG06.Location = New System.Drawing.Point(230, 213)
        Me.cbxHindoG06.Name = "cbxHindoG06"
        Me.cbxHindoG06.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindoG06.TabIndex = 274
        '
        'cbxHindoG05
        '
        Me.cbxHindoG05.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindoG05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindoG05.Enabled = False
        Me.cbxHindoG05.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindoG05.FormattingEnabled = True
        Me.cbxHindoG05.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindoG05.Location = New System.Drawing.Point(230, 178)
        Me.cbxHindoG05.Name = "cbxHindoG05"
        Me.cbxHindoG05.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindoG05.TabIndex = 264
        '
        'cbxHindoG04
        '
        Me.cbxHindoG04.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindoG04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindoG04.Enabled = False
        Me.cbxHindoG04.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindoG04.FormattingEnabled = True
        Me.cbxHindoG04.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindoG04.Location = New System.Drawing.Point(230, 143)
        Me.cbxHindoG04.Name = "cbxHindoG04"
        Me.cbxHindoG04.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindoG04.TabIndex = 254
        '
        'cbxHindoG03
        '
        Me.cbxHindoG03.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindoG03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindoG03.Enabled = False
        Me.cbxHindoG03.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindoG03.FormattingEnabled = True
        Me.cbxHindoG03.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindoG03.Location = New System.Drawing.Point(230, 108)
        Me.cbxHindoG03.Name = "cbxHindoG03"
        Me.cbxHindoG03.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindoG03.TabIndex = 244
        '
        'cbxHindoG02
        '
        Me.cbxHindoG02.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindoG02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindoG02.Enabled = False
        Me.cbxHindoG02.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindoG02.FormattingEnabled = True
        Me.cbxHindoG02.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindoG02.Location = New System.Drawing.Point(230, 73)
        Me.cbxHindoG02.Name = "cbxHindoG02"
        Me.cbxHindoG02.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindoG02.TabIndex = 234
        '
        'cbxHindoG01
        '
        Me.cbxHindoG01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxHindoG01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxHindoG01.Enabled = False
        Me.cbxHindoG01.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxHindoG01.FormattingEnabled = True
        Me.cbxHindoG01.Items.AddRange(New Object() {"毎日", "２日ごと", "３日ごと", "４日ごと", "５日ごと", "６日ごと", "７日ごと", "８日ごと", "９日ごと", "10日ごと"})
        Me.cbxHindoG01.Location = New System.Drawing.Point(230, 39)
        Me.cbxHindoG01.Name = "cbxHindoG01"
        Me.cbxHindoG01.Size = New System.Drawing.Size(75, 25)
        Me.cbxHindoG01.TabIndex = 225
        '
        'GcLabel7
        '
        Me.GcLabel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel7.AutoSize = True
        Me.GcLabel7.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel7.CharSpacing = 10
        Me.GcLabel7.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel7.Location = New System.Drawing.Point(244, 8)
        Me.GcLabel7.Name = "GcLabel7"
        Me.GcLabel7.Size = New System.Drawing.Size(46, 19)
        Me.GcLabel7.TabIndex = 1322
        Me.GcLabel7.Text = "頻度"
        Me.GcLabel7.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.GcLabel7.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'GcLabel8
        '
        Me.GcLabel8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel8.AutoSize = True
        Me.GcLabel8.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel8.CharSpacing = 10
        Me.GcLabel8.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel8.Location = New System.Drawing.Point(172, 8)
        Me.GcLabel8.Name = "GcLabel8"
        Me.GcLabel8.Size = New System.Drawing.Size(19, 19)
        Me.GcLabel8.TabIndex = 1321
        Me.GcLabel8.Text = "時"
        Me.GcLabel8.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.GcLabel8.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'cbxJitenG01
        '
        Me.cbxJitenG01.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbxJitenG01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJitenG01.Enabled = False
        Me.cbxJitenG01.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxJitenG01.FormattingEnabled = True
        Me.cbxJitenG01.Items.AddRange(New Object() {"未指定", "必要時", "起床時", "朝", "昼", "夕", "毎食時", "就寝前", "その他"})
        Me.cbxJitenG01.Location = New System.Drawing.Point(141, 39)
        Me.cbxJitenG01.Name = "cbxJitenG01"
        Me.cbxJitenG01.Size = New System.Drawing.Size(82, 24)
        Me.cbxJitenG01.TabIndex = 224
        '
        'GcLabel9
        '
        Me.GcLabel9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GcLabel9.AutoSize = True
        Me.GcLabel9.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel9.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel9.Location = New System.Drawing.Point(312, 6)
        Me.GcLabel9.Name = "GcLabel9"
        Me.GcLabel9.Size = New System.Drawing.Size(70, 22)
        Me.GcLabel9.TabIndex = 1330
        Me.GcLabel9.Text = "処方回数"
        Me.GcLabel9.TextHAlign = CType(3, GrapeCity.Win.Common.TextHAlign)
        Me.GcLabel9.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 17)
        Me.Label6.TabIndex = 1321
        Me.Label6.Text = "服薬終了日"
        '
        'GdtFukuEd
        '
        Me.GdtFukuEd.AutoSize = True
        Me.GdtFukuEd.Enabled = False
        DateLiteralField17.Text = "年"
        DateLiteralField18.Text = "月"
        DateLiteralField19.Text = "日"
        Me.GdtFukuEd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateLiteralField16, DateEraYearField1, DateLiteralField17, DateMonthField1, DateLiteralField18, DateDayField1, DateLiteralField19})
        Me.GdtFukuEd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtFukuEd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtFukuEd.Location = New System.Drawing.Point(106, 28)
        Me.GdtFukuEd.Name = "GdtFukuEd"
        Me.GdtFukuEd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton27})
        Me.GdtFukuEd.Size = New System.Drawing.Size(188, 23)
        Me.GdtFukuEd.TabIndex = 111
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtFukuEd, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtFukuEd, True)
        Me.GdtFukuEd.Value = Nothing
        '
        'DropDownButton27
        '
        Me.DropDownButton27.Name = "DropDownButton27"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 17)
        Me.Label7.TabIndex = 1324
        Me.Label7.Text = "使用開始日"
        '
        'GdtSiyouSt
        '
        Me.GdtSiyouSt.AutoSize = True
    End Sub

End Class
