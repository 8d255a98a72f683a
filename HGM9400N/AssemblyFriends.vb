' The tests look at the model's state (Define_9400N) as the pages do.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
