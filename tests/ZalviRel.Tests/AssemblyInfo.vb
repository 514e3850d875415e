' The tests share one database, the program's default forms and UDP port 1973: they run one after another.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
