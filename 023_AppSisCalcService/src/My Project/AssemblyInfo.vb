' The tests run the request queue in process (tests/023_AppSisCalcService.Tests).
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("023_AppSisCalcService.Tests")>
