' The tests look at the model's state (Define_9500N, the PLC communication variables) as the pages do.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
