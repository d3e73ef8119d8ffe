Dim shell
Set shell = WScript.CreateObject("WScript.Shell")
WScript.Echo "Hello from VeldaZa"
