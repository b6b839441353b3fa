' The tests share the program's module variables (g_inifile, g_database_name, ...), so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
