''' <summary>
''' Holds program-wide constants: an install path, INI file name and key strings, plus two flag
''' sets. The wf values 1, 2 and 4 are distinct bits that can be combined with Or, with wfNormal (0)
''' setting none. The existence pair reuses 0 and 1, so its values must stay apart from the other
''' set.
''' </summary>
Module Konstanten
    Public Const D2Path = "W:\Dental2000"
    Public Const D2INI = "\Dental2000.ini"
    Public Const DENTAL2000 = "Dental2000"
    Public Const RSKEY = "__rs__"
    Public Const SQLKEY = "__sql__"
    Public Const EXCEPTION = "Ausnahme "
    Public Const COMMUNICATIONSHANDLE = "CommunicationsHandle"

    Public Const MODULES = "Modules"
    Public Const ECARD = "ECRD"
    Public Const PROGRAMPATH = "ProgramPath"
    Public Const ACTIVEMODULE = "ActiveModule"
    Public Const DATABASEPATH = "DatabasePath"


    Public Const wfMussExistieren As Integer = 0
    Public Const wfMussNichtExistieren As Integer = 1

    Public Const wfNormal As Integer = 0
    Public Const wfOeffneModul As Integer = 1
    Public Const wfMussOffenSein As Integer = 2 '2 & 3 ('11) öffnet das Modul nicht
    Public Const wfAktiviereModul As Integer = 4
End Module
