' The tests share the program's global state (job list, templates, settings, default forms).
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
