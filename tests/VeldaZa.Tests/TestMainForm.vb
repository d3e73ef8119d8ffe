' The forms share one message loop and the program's folders, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window as the tests reach it: a class that only inherits MainForm. LicenseProviderAttribute
''' is not inherited, so this class is not licence-checked; it lives among the tests alone.
''' </summary>
Public Class TestMainForm
    Inherits VeldaZa.MainForm
End Class
