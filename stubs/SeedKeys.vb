' Stand-in for Windows' own registry: on the Windows the program was made for, the start-menu
' item and its subkeys already stand under HKEY_CLASSES_ROOT. This creates them, with no values,
' in the folder that MONO_REGISTRY_PATH names, so that Done can open them under Mono.
Module SeedKeys
    Public ReadOnly Keys() As String = { _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\DefaultIcon", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\InProcServer32", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\Instance", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\Instance\InitPropertyBag", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex\ContextMenuHandlers", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex\ContextMenuHandlers\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\shellex\MayChangeDefaultMenu", _
        "CLSID\{2559a1f6-21d7-11d4-bdaf-00c04f60b9f0}\ShellFolder"}

    Sub Main()
        For Each key As String In Keys
            Registry.ClassesRoot.CreateSubKey(key).Close()
        Next
    End Sub
End Module
