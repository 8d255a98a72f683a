' The tests start the program as My.Application does (its main form, the default instance FrmMain).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
