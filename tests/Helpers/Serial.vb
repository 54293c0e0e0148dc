' The tests open forms and answer dialogs through shared WinForms state, so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
