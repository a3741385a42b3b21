' Selects every item in the Explorer window the menu was opened in.
Set WshShell = CreateObject("WScript.Shell")
WshShell.SendKeys "^a"
