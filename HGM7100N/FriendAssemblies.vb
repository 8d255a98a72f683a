' The tests (tests/iGMP6.Tests) reach this part's modules (configuration blocks, register map) as FrmMain's pages do.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
