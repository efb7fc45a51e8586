#!/usr/bin/env bash
# Starts the local servers the program and the tests use, all on 127.0.0.1, and leaves them running in the background.
# usage: source scripts/services.sh [run-folder]   (sets the ports as variables; call stop_services to end them)
RUN_DIR=${1:-$PWD/run}
mkdir -p "$RUN_DIR"
SERVICE_PIDS=""

# --- SQL Server stand-in (stubs/SqlServer) ---

# --- FTP server (python3-pyftpdlib) ---

# --- HTTP server (python3 -m http.server) ---

# --- SMTP server (python3-aiosmtpd) ---

# --- licence and registry web service stand-in (stubs/LicenceServer) ---

stop_services() { [ -n "$SERVICE_PIDS" ] && kill $SERVICE_PIDS 2>/dev/null; true; }
