@echo off
rem Restarts the machine.
shutdown /r /t 0
