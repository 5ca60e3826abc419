' Windows Forms tests share one display and Application.OpenForms: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
