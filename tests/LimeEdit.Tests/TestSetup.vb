' The forms share their default instances (My.Forms), so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
