' The tests reach the model's modules (configuration, PLC program, event log) as the program does.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("iGMP6.Tests")>
