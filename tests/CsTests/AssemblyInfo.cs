// Windows Forms under Mono: one test at a time, each on its own forms.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
