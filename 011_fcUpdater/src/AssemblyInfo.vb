' The tests call the updater's modules, which are Friend.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("011_fcUpdater.Tests")>
