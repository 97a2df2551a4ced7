' The tests set the connection of the table adapters, which is Friend as in the designer code.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("022_RenvoLin.Tests")>
