' The tests reach this part's modules (Define_4000N).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
