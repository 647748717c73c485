@echo off
rem Ends the session.
shutdown /l
