' The tests call the checker, the editor's save and the other jobs in process (tests/028_Galrira.Tests).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("028_Galrira.Tests")>
