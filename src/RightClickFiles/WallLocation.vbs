' Opens Explorer on the current desktop wallpaper with the file selected.
Set WshShell = CreateObject("WScript.Shell")
wallpaper = WshShell.RegRead("HKCU\Control Panel\Desktop\Wallpaper")
WshShell.Run "explorer.exe /select," & Chr(34) & wallpaper & Chr(34)
