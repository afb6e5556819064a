' The tests drive the forms through their Friend controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("MaterialDatabaseGUI.Tests")>
