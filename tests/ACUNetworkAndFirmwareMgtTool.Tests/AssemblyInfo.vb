' The tool binds UDP 1973, so one form runs at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
