' libgdiplus crashes when forms are made on several threads at once.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
