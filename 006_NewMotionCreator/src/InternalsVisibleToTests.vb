' The test project (tests/NewMotionCreator.Tests) reaches the program's Friend screens and modules.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("NewMotionCreator.Tests")>
