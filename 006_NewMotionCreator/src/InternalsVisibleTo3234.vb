' The VB tests (tests/NewMotionCreator.Tests) reach the screens, the Global module and the Declare
' modules, which are Friend.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("NewMotionCreator.Tests")>
