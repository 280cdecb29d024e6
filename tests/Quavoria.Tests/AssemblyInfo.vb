' The screens share the program's module-level connection and data sets: one test at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
