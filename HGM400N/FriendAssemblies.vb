' HGM4000N and HGM4100LT run on this part's modules (Define_400N, Common_400N, the
' BigConfig tables and string tables); the tests reach them too.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("HGM4000N")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("HGM4100LT")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
