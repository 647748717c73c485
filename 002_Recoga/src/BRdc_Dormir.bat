@echo off
rem Suspends the machine.
rundll32.exe powrprof.dll,SetSuspendState 0,1,0
