Imports System.Reflection

' 程序集信息 (the project's My Project/AssemblyInfo). The version is written into
' every saved configuration ("File version=Ver..." in FrmMain.SaveFile) and read back by OpenFile,
' which takes files below 2.0 as the old unlabelled format: the program is at least 2.0.
<Assembly: AssemblyTitle("iGMP6")>
<Assembly: AssemblyProduct("iGMP6")>
<Assembly: AssemblyVersion("2.1.0.0")>
<Assembly: AssemblyFileVersion("2.1.0.0")>
