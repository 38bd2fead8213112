' The tests share the program's globals, its database and its windows: they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
