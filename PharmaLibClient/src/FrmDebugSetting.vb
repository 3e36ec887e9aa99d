''' <summary>
''' An empty public class whose body declares no fields, methods or events.
''' </summary>
Public Class FrmDebugSetting

End Class
