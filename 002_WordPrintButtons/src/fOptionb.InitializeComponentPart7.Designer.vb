Partial Class fOptionb
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fOptionb))
        Dim MyListItems265 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems266 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems267 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems268 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems269 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems270 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems271 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems272 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems273 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems274 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems275 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems276 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems277 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems278 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems279 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems280 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems281 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems282 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems283 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems284 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems285 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems286 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems287 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems288 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems289 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems290 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems291 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems292 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems293 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems294 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems295 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems296 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems297 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems298 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems299 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems300 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems301 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems302 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems303 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems304 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems305 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems306 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems307 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems308 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems309 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems310 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems311 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems312 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems313 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems314 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems315 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems316 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems317 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems318 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems319 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems320 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems321 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems322 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems323 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems324 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems325 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems326 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems327 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems328 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems329 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems330 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems331 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems332 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems333 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems334 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems335 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems336 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems337 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems338 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems339 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems340 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems341 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems342 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems343 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems344 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems345 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems346 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems347 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems348 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems349 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems350 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
        Dim MyListItems351 As DalleRa.QualaRio.FluentModule.MyListItems = New DalleRa.QualaRio.FluentModule.MyListItems()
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
        Me.cbo_fname3.Items.AddRange(New Object() {MyListItems265, MyListItems266, MyListItems267, MyListItems268, MyListItems269, MyListItems270, MyListItems271, MyListItems272, MyListItems273, MyListItems274, MyListItems275, MyListItems276, MyListItems277, MyListItems278, MyListItems279, MyListItems280, MyListItems281, MyListItems282, MyListItems283, MyListItems284, MyListItems285, MyListItems286, MyListItems287, MyListItems288, MyListItems289, MyListItems290, MyListItems291, MyListItems292, MyListItems293, MyListItems294, MyListItems295, MyListItems296, MyListItems297, MyListItems298, MyListItems299, MyListItems300, MyListItems301, MyListItems302, MyListItems303, MyListItems304, MyListItems305, MyListItems306, MyListItems307, MyListItems308, MyListItems309, MyListItems310, MyListItems311, MyListItems312, MyListItems313, MyListItems314, MyListItems315, MyListItems316, MyListItems317, MyListItems318})
        Me.cbo_fname3.Location = New System.Drawing.Point(438, 133)
        Me.cbo_fname3.Name = "cbo_fname3"
        Me.cbo_fname3.PopupListHeight = 200
        Me.cbo_fname3.Size = New System.Drawing.Size(196, 35)
        Me.cbo_fname3.TabIndex = 71
        Me.cbo_fname2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_fname2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_fname2.FormattingEnabled = True
        Me.cbo_fname2.HorizontalScrollbar = True
        Me.cbo_fname2.Items.AddRange(New Object() {MyListItems319, MyListItems320, MyListItems321, MyListItems322, MyListItems323, MyListItems324, MyListItems325, MyListItems326, MyListItems327, MyListItems328, MyListItems329, MyListItems330, MyListItems331, MyListItems332, MyListItems333, MyListItems334, MyListItems335, MyListItems336, MyListItems337, MyListItems338, MyListItems339, MyListItems340, MyListItems341, MyListItems342, MyListItems343, MyListItems344, MyListItems345, MyListItems346, MyListItems347, MyListItems348, MyListItems349, MyListItems350, MyListItems351, MyListItems352, MyListItems353, MyListItems354, MyListItems355, MyListItems356, MyListItems357, MyListItems358, MyListItems359, MyListItems360, MyListItems361, MyListItems362, MyListItems363, MyListItems364, MyListItems365, MyListItems366, MyListItems367, MyListItems368, MyListItems369, MyListItems370, MyListItems371, MyListItems372})
        Me.cbo_fname2.Location = New System.Drawing.Point(236, 133)
        Me.cbo_fname2.Name = "cbo_fname2"
        Me.cbo_fname2.PopupListHeight = 200
        Me.cbo_fname2.Size = New System.Drawing.Size(196, 35)
        Me.cbo_fname2.TabIndex = 70
        Me.cbo_fname1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_fname1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_fname1.FormattingEnabled = True
        Me.cbo_fname1.HorizontalScrollbar = True
        Me.cbo_fname1.Items.AddRange(New Object() {MyListItems373, MyListItems374, MyListItems375, MyListItems376, MyListItems377, MyListItems378, MyListItems379, MyListItems380, MyListItems381, MyListItems382, MyListItems383, MyListItems384, MyListItems385, MyListItems386, MyListItems387, MyListItems388, MyListItems389, MyListItems390, MyListItems391, MyListItems392, MyListItems393, MyListItems394, MyListItems395, MyListItems396, MyListItems397, MyListItems398, MyListItems399, MyListItems400, MyListItems401, MyListItems402, MyListItems403, MyListItems404, MyListItems405, MyListItems406, MyListItems407, MyListItems408, MyListItems409, MyListItems410, MyListItems411, MyListItems412, MyListItems413, MyListItems414, MyListItems415, MyListItems416, MyListItems417, MyListItems418, MyListItems419, MyListItems420, MyListItems421, MyListItems422, MyListItems423, MyListItems424, MyListItems425, MyListItems426})
        Me.cbo_fname1.Location = New System.Drawing.Point(24, 133)
        Me.cbo_fname1.Name = "cbo_fname1"
        Me.cbo_fname1.PopupListHeight = 200
        Me.cbo_fname1.Size = New System.Drawing.Size(196, 35)
        Me.cbo_fname1.TabIndex = 69
        '
        'lbl_saveas
        '
        Me.lbl_saveas.AutoSize = True
        Me.lbl_saveas.BackColor = System.Drawing.Color.Transparent
        Me.lbl_saveas.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_saveas.Location = New System.Drawing.Point(21, 11)
        Me.lbl_saveas.Name = "lbl_saveas"
        Me.lbl_saveas.Size = New System.Drawing.Size(103, 16)
        Me.lbl_saveas.TabIndex = 65
        Me.lbl_saveas.Text = "Speichern als"
        '
        'cbo_filetype
        '
        Me.cbo_filetype.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_filetype.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_filetype.FormattingEnabled = True
        Me.cbo_filetype.HorizontalScrollbar = True
        Me.cbo_filetype.Items.AddRange(New Object() {MyListItems427, MyListItems428, MyListItems429, MyListItems430, MyListItems431, MyListItems432, MyListItems433, MyListItems434, MyListItems435, MyListItems436, MyListItems437, MyListItems438, MyListItems439, MyListItems440, MyListItems441, MyListItems442, MyListItems443, MyListItems444, MyListItems445, MyListItems446, MyListItems447, MyListItems448, MyListItems449, MyListItems450, MyListItems451, MyListItems452, MyListItems453, MyListItems454, MyListItems455, MyListItems456, MyListItems457, MyListItems458, MyListItems459, MyListItems460, MyListItems461, MyListItems462, MyListItems463, MyListItems464, MyListItems465, MyListItems466, MyListItems467, MyListItems468, MyListItems469, MyListItems470, MyListItems471, MyListItems472, MyListItems473, MyListItems474, MyListItems475, MyListItems476, MyListItems477, MyListItems478, MyListItems479, MyListItems480})
        Me.cbo_filetype.Location = New System.Drawing.Point(24, 27)
        Me.cbo_filetype.Name = "cbo_filetype"
        Me.cbo_filetype.PopupListHeight = 200
        Me.cbo_filetype.Size = New System.Drawing.Size(610, 35)
        Me.cbo_filetype.TabIndex = 53
        '
        'cmd_help
        '
        Me.cmd_help.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_help.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_help.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_help.Image = CType(resources.GetObject("cmd_help.Image"), System.Drawing.Image)
        Me.cmd_help.Location = New System.Drawing.Point(647, 593)
        Me.cmd_help.Name = "cmd_help"
        Me.cmd_help.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_help.Size = New System.Drawing.Size(83, 23)
        Me.cmd_help.TabIndex = 2002
        Me.cmd_help.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_help.UseVisualStyleBackColor = False
        '
        'pnl_stamps
        '
        Me.pnl_stamps.Controls.Add(Me.pnl_stamp_ownpic)
        Me.pnl_stamps.Controls.Add(Me.pnl_stampdesigner)
        Me.pnl_stamps.Controls.Add(Me.lbl_stempeldesview)
        Me.pnl_stamps.Controls.Add(Me.lbl_stempeleinfopt)
        Me.pnl_stamps.Controls.Add(Me.cbo_stamppage)
        Me.pnl_stamps.Controls.Add(Me.gb_stamppos)
        Me.pnl_stamps.Controls.Add(Me.cbo_stampposition)
        Me.pnl_stamps.Controls.Add(Me.txt_stampname)
        Me.pnl_stamps.Controls.Add(Me.cbo_stamptype)
        Me.pnl_stamps.Controls.Add(Me.lbl_stamptype)
        Me.pnl_stamps.Location = New System.Drawing.Point(798, 32)
        Me.pnl_stamps.Name = "pnl_stamps"
        Me.pnl_stamps.Size = New System.Drawing.Size(717, 550)
        Me.pnl_stamps.TabIndex = 45
        Me.pnl_stamps.Visible = False
        '
        'pnl_stamp_ownpic
        '
        Me.pnl_stamp_ownpic.BackColor = System.Drawing.Color.Transparent
        Me.pnl_stamp_ownpic.Controls.Add(Me.PictureBox2)
        Me.pnl_stamp_ownpic.Location = New System.Drawing.Point(665, 206)
        Me.pnl_stamp_ownpic.Name = "pnl_stamp_ownpic"
        Me.pnl_stamp_ownpic.Size = New System.Drawing.Size(414, 316)
        Me.pnl_stamp_ownpic.TabIndex = 74
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(14, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(394, 296)
        Me.PictureBox2.TabIndex = 42
        Me.PictureBox2.TabStop = False
        '
        'pnl_stampdesigner
        '
        Me.pnl_stampdesigner.BackColor = System.Drawing.Color.Transparent
        Me.pnl_stampdesigner.Controls.Add(Me.trb_stampangel)
        Me.pnl_stampdesigner.Controls.Add(Me.lbl_stamppreviewcolor)
        Me.pnl_stampdesigner.Controls.Add(Me.btn_stampstampcolorchoose)
        Me.pnl_stampdesigner.Controls.Add(Me.lbl_stamppreviewfont)
        Me.pnl_stampdesigner.Controls.Add(Me.Label3)
        Me.pnl_stampdesigner.Controls.Add(Me.btn_stampcolorchoose)
        Me.pnl_stampdesigner.Controls.Add(Me.txt_stamptext)
        Me.pnl_stampdesigner.Controls.Add(Me.cbo_stampstyle)
        Me.pnl_stampdesigner.Controls.Add(Me.btn_stampfontchoose)
        Me.pnl_stampdesigner.Controls.Add(Me.pic_stamppreview)
        Me.pnl_stampdesigner.Controls.Add(Me.cbo_stampsize)
        Me.pnl_stampdesigner.Location = New System.Drawing.Point(17, 225)
        Me.pnl_stampdesigner.Name = "pnl_stampdesigner"
        Me.pnl_stampdesigner.Size = New System.Drawing.Size(642, 314)
        Me.pnl_stampdesigner.TabIndex = 81
        '
        'trb_stampangel
        '
        Me.trb_stampangel.Location = New System.Drawing.Point(399, 262)
        Me.trb_stampangel.Maximum = 360
        Me.trb_stampangel.Name = "trb_stampangel"
        Me.trb_stampangel.Size = New System.Drawing.Size(224, 45)
        Me.trb_stampangel.TabIndex = 112
        '
        'lbl_stamppreviewcolor
        '
        Me.lbl_stamppreviewcolor.AutoSize = True
        Me.lbl_stamppreviewcolor.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbl_stamppreviewcolor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_stamppreviewcolor.Location = New System.Drawing.Point(501, 215)
        Me.lbl_stamppreviewcolor.MinimumSize = New System.Drawing.Size(70, 20)
        Me.lbl_stamppreviewcolor.Name = "lbl_stamppreviewcolor"
        Me.lbl_stamppreviewcolor.Size = New System.Drawing.Size(70, 20)
        Me.lbl_stamppreviewcolor.TabIndex = 20
        '
        'btn_stampstampcolorchoose
        '
        Me.btn_stampstampcolorchoose.Location = New System.Drawing.Point(592, 213)
        Me.btn_stampstampcolorchoose.Name = "btn_stampstampcolorchoose"
        Me.btn_stampstampcolorchoose.Size = New System.Drawing.Size(32, 22)
        Me.btn_stampstampcolorchoose.TabIndex = 111
        Me.btn_stampstampcolorchoose.Text = ".."
        Me.btn_stampstampcolorchoose.UseVisualStyleBackColor = True
        '
        'lbl_stamppreviewfont
        '
        Me.lbl_stamppreviewfont.AutoSize = True
        Me.lbl_stamppreviewfont.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_stamppreviewfont.Location = New System.Drawing.Point(495, 164)
        Me.lbl_stamppreviewfont.Name = "lbl_stamppreviewfont"
        Me.lbl_stamppreviewfont.Size = New System.Drawing.Size(77, 33)
        Me.lbl_stamppreviewfont.TabIndex = 21
        Me.lbl_stamppreviewfont.Text = "ABC"
        Me.lbl_stamppreviewfont.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(339, 0)
        Me.Label3.MinimumSize = New System.Drawing.Size(3, 350)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(3, 350)
        Me.Label3.TabIndex = 79
        '
        'btn_stampcolorchoose
        '
        Me.btn_stampcolorchoose.Location = New System.Drawing.Point(592, 170)
        Me.btn_stampcolorchoose.Name = "btn_stampcolorchoose"
        Me.btn_stampcolorchoose.Size = New System.Drawing.Size(32, 22)
        Me.btn_stampcolorchoose.TabIndex = 110
        Me.btn_stampcolorchoose.Text = ".."
        Me.btn_stampcolorchoose.UseVisualStyleBackColor = True
        '
        'txt_stamptext
        '
        Me.txt_stamptext.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.txt_stamptext.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_stamptext.FormattingEnabled = True
        Me.txt_stamptext.Items.AddRange(New Object() {MyListItems481, MyListItems482, MyListItems483, MyListItems484, MyListItems485, MyListItems486, MyListItems487, MyListItems488, MyListItems489, MyListItems490, MyListItems491, MyListItems492, MyListItems493, MyListItems494, MyListItems495, MyListItems496, MyListItems497, MyListItems498, MyListItems499, MyListItems500, MyListItems501, MyListItems502, MyListItems503, MyListItems504, MyListItems505, MyListItems506, MyListItems507, MyListItems508, MyListItems509, MyListItems510, MyListItems511, MyListItems512, MyListItems513, MyListItems514, MyListItems515, MyListItems516, MyListItems517, MyListItems518, MyListItems519, MyListItems520, MyListItems521, MyListItems522, MyListItems523, MyListItems524, MyListItems525, MyListItems526, MyListItems527, MyListItems528, MyListItems529, MyListItems530, MyListItems531, MyListItems532, MyListItems533, MyListItems534})
        Me.txt_stamptext.Location = New System.Drawing.Point(348, 5)
        Me.txt_stamptext.Name = "txt_stamptext"
        Me.txt_stamptext.SelectionStart = 0
        Me.txt_stamptext.Size = New System.Drawing.Size(276, 35)
        Me.txt_stamptext.TabIndex = 106
        '
        'cbo_stampstyle
        '
        Me.cbo_stampstyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_stampstyle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_stampstyle.FormattingEnabled = True
        Me.cbo_stampstyle.HorizontalScrollbar = True
        Me.cbo_stampstyle.Items.AddRange(New Object() {MyListItems535, MyListItems536, MyListItems537, MyListItems538, MyListItems539, MyListItems540, MyListItems541, MyListItems542, MyListItems543, MyListItems544, MyListItems545, MyListItems546, MyListItems547, MyListItems548, MyListItems549, MyListItems550, MyListItems551, MyListItems552, MyListItems553, MyListItems554, MyListItems555, MyListItems556, MyListItems557, MyListItems558, MyListItems559, MyListItems560, MyListItems561, MyListItems562, MyListItems563, MyListItems564, MyListItems565, MyListItems566, MyListItems567, MyListItems568, MyListItems569, MyListItems570, MyListItems571, MyListItems572, MyListItems573, MyListItems574, MyListItems575, MyListItems576, MyListItems577, MyListItems578, MyListItems579, MyListItems580, MyListItems581, MyListItems582, MyListItems583, MyListItems584, MyListItems585, MyListItems586, MyListItems587, MyListItems588})
        Me.cbo_stampstyle.Location = New System.Drawing.Point(348, 87)
        Me.cbo_stampstyle.Name = "cbo_stampstyle"
        Me.cbo_stampstyle.PopupListHeight = 200
        Me.cbo_stampstyle.Size = New System.Drawing.Size(276, 35)
        Me.cbo_stampstyle.TabIndex = 108
        '
        'btn_stampfontchoose
        '
        Me.btn_stampfontchoose.Location = New System.Drawing.Point(400, 137)
        Me.btn_stampfontchoose.Name = "btn_stampfontchoose"
        Me.btn_stampfontchoose.Size = New System.Drawing.Size(224, 22)
        Me.btn_stampfontchoose.TabIndex = 109
        Me.btn_stampfontchoose.Text = "Font"
        Me.btn_stampfontchoose.UseVisualStyleBackColor = True
        '
        'pic_stamppreview
        '
        Me.pic_stamppreview.Location = New System.Drawing.Point(14, 11)
        Me.pic_stamppreview.Name = "pic_stamppreview"
        Me.pic_stamppreview.Size = New System.Drawing.Size(319, 279)
        Me.pic_stamppreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_stamppreview.TabIndex = 12
        Me.pic_stamppreview.TabStop = False
        '
        'cbo_stampsize
        '
        Me.cbo_stampsize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbo_stampsize.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_stampsize.FormattingEnabled = True
        Me.cbo_stampsize.HorizontalScrollbar = True
    End Sub
End Class
