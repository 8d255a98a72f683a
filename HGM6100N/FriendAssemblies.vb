' The tests (tests/iGMP6.Tests) reach the part's modules and pages as the program's own classes.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
