' The tests reach the program's modules (Friend by default).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("015_part.Tests")>
