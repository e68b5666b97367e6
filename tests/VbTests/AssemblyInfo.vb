' Windows Forms under Mono: one test at a time, each on its own forms.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
