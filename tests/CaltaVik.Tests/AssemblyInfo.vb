' WinForms under Mono is not safe for forms made on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
