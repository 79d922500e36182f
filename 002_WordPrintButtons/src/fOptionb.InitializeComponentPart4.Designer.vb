Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim MyListItems352 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems353 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems354 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems355 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems356 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems357 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems358 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems359 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems360 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems361 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems362 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems363 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems364 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems365 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems366 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems367 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems368 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems369 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems370 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems371 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems372 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems373 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems374 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems375 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems376 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems377 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems378 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems379 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems380 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems381 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems382 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems383 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems384 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems385 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems386 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems387 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems388 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems389 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems390 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems391 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems392 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems393 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems394 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems395 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems396 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems397 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems398 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems399 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems400 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems401 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems402 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems403 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems404 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems405 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems406 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems407 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems408 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems409 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems410 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems411 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems412 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems413 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems414 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems415 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems416 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems417 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems418 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems419 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems420 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems421 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems422 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems423 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems424 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems425 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems426 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems427 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems428 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems429 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems430 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems431 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems432 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems433 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems434 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems435 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems436 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems437 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems438 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems439 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems440 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems441 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems442 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems443 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems444 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems445 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems446 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems447 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems448 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems449 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems450 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems451 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems452 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems453 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems454 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems455 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems456 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems457 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems458 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems459 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems460 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems461 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems462 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems463 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems464 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems465 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems466 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems467 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems468 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems469 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems470 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems471 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems472 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems473 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems474 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems475 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems476 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems477 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems478 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems479 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems480 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems481 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems482 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems483 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems484 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems485 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems486 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems487 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems488 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems489 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems490 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems491 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems492 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems493 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems494 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems495 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems496 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems497 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems498 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems499 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems500 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems501 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems502 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems503 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems504 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems505 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems506 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems507 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems508 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems509 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems510 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems511 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems512 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems513 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems514 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems515 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems516 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems517 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems518 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems519 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems520 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems521 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems522 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems523 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems524 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems525 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems526 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems527 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems528 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems529 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems530 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems531 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems532 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems533 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems534 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems535 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems536 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems537 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems538 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems539 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems540 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems541 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems542 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems543 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems544 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems545 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems546 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems547 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems548 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems549 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems550 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems551 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems552 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems553 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems554 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems555 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems556 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems557 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems558 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems559 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems560 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems561 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems562 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems563 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems564 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems565 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems566 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems567 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems568 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems569 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems570 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems571 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems572 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems573 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems574 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems575 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems576 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems577 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems578 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems579 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems580 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems581 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems582 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems583 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems584 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems585 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems586 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems587 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems588 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems589 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems590 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems591 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems592 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems593 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems594 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems595 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems596 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems597 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems598 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems599 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems600 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems601 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems602 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems603 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems604 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems605 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems606 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems607 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems608 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems609 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems610 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems611 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems612 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems613 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems614 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems615 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems616 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems617 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems618 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems619 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems620 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems621 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems622 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems623 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems624 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems625 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems626 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems627 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems628 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems629 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems630 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems631 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems632 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems633 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems634 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems635 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems636 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems637 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems638 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems639 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems640 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems641 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems642 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems643 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems644 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems645 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems646 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems647 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems648 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems649 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems650 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems651 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems652 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems653 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems654 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems655 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems656 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems657 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems658 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems659 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems660 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems661 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems662 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems663 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems664 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems665 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems666 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems667 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems668 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems669 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems670 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems671 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems672 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems673 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems674 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems675 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems676 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Me.cbxImage.Items.AddRange(New Object() {MyListItems352, MyListItems353, MyListItems354, MyListItems355, MyListItems356, MyListItems357, MyListItems358, MyListItems359, MyListItems360, MyListItems361, MyListItems362, MyListItems363, MyListItems364, MyListItems365, MyListItems366, MyListItems367, MyListItems368, MyListItems369, MyListItems370, MyListItems371, MyListItems372, MyListItems373, MyListItems374, MyListItems375, MyListItems376, MyListItems377, MyListItems378, MyListItems379, MyListItems380, MyListItems381, MyListItems382, MyListItems383, MyListItems384, MyListItems385, MyListItems386, MyListItems387, MyListItems388, MyListItems389, MyListItems390, MyListItems391, MyListItems392, MyListItems393, MyListItems394, MyListItems395, MyListItems396, MyListItems397, MyListItems398, MyListItems399, MyListItems400, MyListItems401, MyListItems402, MyListItems403, MyListItems404, MyListItems405})
        Me.cbxImage.Location = New System.Drawing.Point(24, 33)
        Me.cbxImage.Name = "cbxImage"
        Me.cbxImage.PopupListHeight = 200
        Me.cbxImage.Size = New System.Drawing.Size(610, 35)
        Me.cbxImage.TabIndex = 58
        Me.pnl_dokument.Controls.Add(Me.cbo_scalepagesize)
        Me.pnl_dokument.Controls.Add(Me.lbl_propt)
        Me.pnl_dokument.Controls.Add(Me.cbo_printoptions)
        Me.pnl_dokument.Controls.Add(Me.lstKonzeptdr)
        Me.pnl_dokument.Controls.Add(Me.chksort)
        Me.pnl_dokument.Controls.Add(Me.lblsplitDok)
        Me.pnl_dokument.Controls.Add(Me.txtsplitDok)
        Me.pnl_dokument.Controls.Add(Me.txtPrPages)
        Me.pnl_dokument.Controls.Add(Me.lblPrPages)
        Me.pnl_dokument.Controls.Add(Me.lbl_drucken)
        Me.pnl_dokument.Controls.Add(Me.lstpages)
        Me.pnl_dokument.Controls.Add(Me.lblAnzKop)
        Me.pnl_dokument.Controls.Add(Me.txtAnzKop)
        Me.pnl_dokument.Location = New System.Drawing.Point(750, 1)
        Me.pnl_dokument.Name = "pnl_dokument"
        Me.pnl_dokument.Size = New System.Drawing.Size(656, 423)
        Me.pnl_dokument.TabIndex = 32
        Me.pnl_dokument.Visible = False
        '
        'cbo_scalepagesize
        '
        Me.cbo_scalepagesize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_scalepagesize.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_scalepagesize.FormattingEnabled = True
        Me.cbo_scalepagesize.HorizontalScrollbar = True
        Me.cbo_scalepagesize.Items.AddRange(New Object() {MyListItems406, MyListItems407, MyListItems408, MyListItems409, MyListItems410, MyListItems411, MyListItems412, MyListItems413, MyListItems414, MyListItems415, MyListItems416, MyListItems417, MyListItems418, MyListItems419, MyListItems420, MyListItems421, MyListItems422, MyListItems423, MyListItems424, MyListItems425, MyListItems426, MyListItems427, MyListItems428, MyListItems429, MyListItems430, MyListItems431, MyListItems432, MyListItems433, MyListItems434, MyListItems435, MyListItems436, MyListItems437, MyListItems438, MyListItems439, MyListItems440, MyListItems441, MyListItems442, MyListItems443, MyListItems444, MyListItems445, MyListItems446, MyListItems447, MyListItems448, MyListItems449, MyListItems450, MyListItems451, MyListItems452, MyListItems453, MyListItems454, MyListItems455, MyListItems456, MyListItems457, MyListItems458, MyListItems459, MyListItems460})
        Me.cbo_scalepagesize.Location = New System.Drawing.Point(24, 188)
        Me.cbo_scalepagesize.Name = "cbo_scalepagesize"
        Me.cbo_scalepagesize.PopupListHeight = 200
        Me.cbo_scalepagesize.Size = New System.Drawing.Size(610, 35)
        Me.cbo_scalepagesize.TabIndex = 76
        '
        'lbl_propt
        '
        Me.lbl_propt.AutoSize = True
        Me.lbl_propt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_propt.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_propt.Location = New System.Drawing.Point(12, 237)
        Me.lbl_propt.Name = "lbl_propt"
        Me.lbl_propt.Size = New System.Drawing.Size(120, 16)
        Me.lbl_propt.TabIndex = 75
        Me.lbl_propt.Text = "Word-Optionen"
        '
        'cbo_printoptions
        '
        Me.cbo_printoptions.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_printoptions.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_printoptions.FormattingEnabled = True
        Me.cbo_printoptions.HorizontalScrollbar = True
        Me.cbo_printoptions.Items.AddRange(New Object() {MyListItems461, MyListItems462, MyListItems463, MyListItems464, MyListItems465, MyListItems466, MyListItems467, MyListItems468, MyListItems469, MyListItems470, MyListItems471, MyListItems472, MyListItems473, MyListItems474, MyListItems475, MyListItems476, MyListItems477, MyListItems478, MyListItems479, MyListItems480, MyListItems481, MyListItems482, MyListItems483, MyListItems484, MyListItems485, MyListItems486, MyListItems487, MyListItems488, MyListItems489, MyListItems490, MyListItems491, MyListItems492, MyListItems493, MyListItems494, MyListItems495, MyListItems496, MyListItems497, MyListItems498, MyListItems499, MyListItems500, MyListItems501, MyListItems502, MyListItems503, MyListItems504, MyListItems505, MyListItems506, MyListItems507, MyListItems508, MyListItems509, MyListItems510, MyListItems511, MyListItems512, MyListItems513, MyListItems514})
        Me.cbo_printoptions.Location = New System.Drawing.Point(24, 258)
        Me.cbo_printoptions.Name = "cbo_printoptions"
        Me.cbo_printoptions.PopupListHeight = 200
        Me.cbo_printoptions.Size = New System.Drawing.Size(610, 35)
        Me.cbo_printoptions.TabIndex = 74
        '
        'lstKonzeptdr
        '
        Me.lstKonzeptdr.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstKonzeptdr.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstKonzeptdr.FormattingEnabled = True
        Me.lstKonzeptdr.HorizontalScrollbar = True
        Me.lstKonzeptdr.Items.AddRange(New Object() {MyListItems515, MyListItems516, MyListItems517, MyListItems518, MyListItems519, MyListItems520, MyListItems521, MyListItems522, MyListItems523, MyListItems524, MyListItems525, MyListItems526, MyListItems527, MyListItems528, MyListItems529, MyListItems530, MyListItems531, MyListItems532, MyListItems533, MyListItems534, MyListItems535, MyListItems536, MyListItems537, MyListItems538, MyListItems539, MyListItems540, MyListItems541, MyListItems542, MyListItems543, MyListItems544, MyListItems545, MyListItems546, MyListItems547, MyListItems548, MyListItems549, MyListItems550, MyListItems551, MyListItems552, MyListItems553, MyListItems554, MyListItems555, MyListItems556, MyListItems557, MyListItems558, MyListItems559, MyListItems560, MyListItems561, MyListItems562, MyListItems563, MyListItems564, MyListItems565, MyListItems566, MyListItems567, MyListItems568})
        Me.lstKonzeptdr.Location = New System.Drawing.Point(24, 143)
        Me.lstKonzeptdr.Name = "lstKonzeptdr"
        Me.lstKonzeptdr.PopupListHeight = 200
        Me.lstKonzeptdr.Size = New System.Drawing.Size(610, 35)
        Me.lstKonzeptdr.TabIndex = 72
        '
        'chksort
        '
        Me.chksort.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.chksort.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chksort.FormattingEnabled = True
        Me.chksort.HorizontalScrollbar = True
        Me.chksort.Items.AddRange(New Object() {MyListItems569, MyListItems570, MyListItems571, MyListItems572, MyListItems573, MyListItems574, MyListItems575, MyListItems576, MyListItems577, MyListItems578, MyListItems579, MyListItems580, MyListItems581, MyListItems582, MyListItems583, MyListItems584, MyListItems585, MyListItems586, MyListItems587, MyListItems588, MyListItems589, MyListItems590, MyListItems591, MyListItems592, MyListItems593, MyListItems594, MyListItems595, MyListItems596, MyListItems597, MyListItems598, MyListItems599, MyListItems600, MyListItems601, MyListItems602, MyListItems603, MyListItems604, MyListItems605, MyListItems606, MyListItems607, MyListItems608, MyListItems609, MyListItems610, MyListItems611, MyListItems612, MyListItems613, MyListItems614, MyListItems615, MyListItems616, MyListItems617, MyListItems618, MyListItems619, MyListItems620, MyListItems621, MyListItems622})
        Me.chksort.Location = New System.Drawing.Point(24, 102)
        Me.chksort.Name = "chksort"
        Me.chksort.PopupListHeight = 200
        Me.chksort.Size = New System.Drawing.Size(610, 35)
        Me.chksort.TabIndex = 71
        '
        'lblsplitDok
        '
        Me.lblsplitDok.AutoSize = True
        Me.lblsplitDok.BackColor = System.Drawing.Color.Transparent
        Me.lblsplitDok.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsplitDok.Location = New System.Drawing.Point(319, 75)
        Me.lblsplitDok.Name = "lblsplitDok"
        Me.lblsplitDok.Size = New System.Drawing.Size(157, 16)
        Me.lblsplitDok.TabIndex = 70
        Me.lblsplitDok.Text = "Dokument splitten      "
        Me.lblsplitDok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtsplitDok
        '
        Me.txtsplitDok.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsplitDok.Location = New System.Drawing.Point(552, 70)
        Me.txtsplitDok.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtsplitDok.Name = "txtsplitDok"
        Me.txtsplitDok.Size = New System.Drawing.Size(82, 23)
        Me.txtsplitDok.TabIndex = 69
        '
        'txtPrPages
        '
        Me.txtPrPages.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrPages.Location = New System.Drawing.Point(344, 69)
        Me.txtPrPages.Name = "txtPrPages"
        Me.txtPrPages.Size = New System.Drawing.Size(290, 27)
        Me.txtPrPages.TabIndex = 67
        '
        'lblPrPages
        '
        Me.lblPrPages.AutoSize = True
        Me.lblPrPages.BackColor = System.Drawing.Color.Transparent
        Me.lblPrPages.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrPages.Location = New System.Drawing.Point(194, 75)
        Me.lblPrPages.Name = "lblPrPages"
        Me.lblPrPages.Size = New System.Drawing.Size(90, 16)
        Me.lblPrPages.TabIndex = 68
        Me.lblPrPages.Text = "Seiten        "
        Me.lblPrPages.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstpages
        '
        Me.lstpages.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstpages.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstpages.FormattingEnabled = True
        Me.lstpages.HorizontalScrollbar = True
        Me.lstpages.Items.AddRange(New Object() {MyListItems623, MyListItems624, MyListItems625, MyListItems626, MyListItems627, MyListItems628, MyListItems629, MyListItems630, MyListItems631, MyListItems632, MyListItems633, MyListItems634, MyListItems635, MyListItems636, MyListItems637, MyListItems638, MyListItems639, MyListItems640, MyListItems641, MyListItems642, MyListItems643, MyListItems644, MyListItems645, MyListItems646, MyListItems647, MyListItems648, MyListItems649, MyListItems650, MyListItems651, MyListItems652, MyListItems653, MyListItems654, MyListItems655, MyListItems656, MyListItems657, MyListItems658, MyListItems659, MyListItems660, MyListItems661, MyListItems662, MyListItems663, MyListItems664, MyListItems665, MyListItems666, MyListItems667, MyListItems668, MyListItems669, MyListItems670, MyListItems671, MyListItems672, MyListItems673, MyListItems674, MyListItems675, MyListItems676})
        Me.lstpages.Location = New System.Drawing.Point(24, 32)
        Me.lstpages.Name = "lstpages"
        Me.lstpages.PopupListHeight = 200
        Me.lstpages.Size = New System.Drawing.Size(610, 35)
        Me.lstpages.TabIndex = 53
        '
        'pnl_settings
        '
        Me.pnl_settings.Controls.Add(Me.cbo_saveas)
        Me.pnl_settings.Controls.Add(Me.lbl_saveasn)
        Me.pnl_settings.Controls.Add(Me.cbo_videotut)
        Me.pnl_settings.Controls.Add(Me.cbo_access)
        Me.pnl_settings.Controls.Add(Me.cbo_reg)
        Me.pnl_settings.Controls.Add(Me.lbl_reginfo)
        Me.pnl_settings.Controls.Add(Me.lbl_video)
        Me.pnl_settings.Controls.Add(Me.cbo_protdoc)
        Me.pnl_settings.Controls.Add(Me._lblVersion_3)
        Me.pnl_settings.Controls.Add(Me.cbo_toolbarart)
        Me.pnl_settings.Controls.Add(Me.cbo_langsett)
        Me.pnl_settings.Controls.Add(Me.lbl_gensett)
        Me.pnl_settings.Controls.Add(Me.PictureBox1)
        Me.pnl_settings.Location = New System.Drawing.Point(143, 19)
        Me.pnl_settings.Name = "pnl_settings"
        Me.pnl_settings.Size = New System.Drawing.Size(717, 491)
        Me.pnl_settings.TabIndex = 33
        Me.pnl_settings.Visible = False
        '
        'cbo_saveas
        '
        Me.cbo_saveas.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_saveas.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_saveas.FormattingEnabled = True
    End Sub

End Class
