' Hides hidden files in Explorer, then refreshes the window.
Set WshShell = CreateObject("WScript.Shell")
WshShell.RegWrite "HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Hidden", 2, "REG_DWORD"
WshShell.SendKeys "{F5}"
