' The ladder editor's controls keep their designer fields Friend (LblTop, Pic1 ...); the models that
' edit their own PLC programs with it (HGM9400N, HGM9530N, HGM9700) reach them.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("HGM9400N")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("HGM9530N")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("HGM9700")>
' The tests look at the model's state as the pages do.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
