#!/usr/bin/env bash
# Arranca Funeraria Modelo: instala lo que falta, arranca MariaDB (127.0.0.1:3307) y la impresora
# PDF, compila y abre VistaCocheria.exe con Mono; bajo xvfb-run si no hay DISPLAY.
set -euo pipefail
raiz=$(cd "$(dirname "$0")" && pwd)
bash "$raiz/.ci/preparar"
dotnet build "$raiz/001_VistaCocheria/src/VistaCocheria.vbproj" -c Release -nologo -v q -clp:ErrorsOnly
salida="$raiz/001_VistaCocheria/src/bin/Release/net48"
# El logo del presupuesto impreso: Image.FromFile("c:\logo2.jpg") lo busca, bajo Mono, como un
# archivo con ese nombre en la carpeta de trabajo.
[ -f "$salida/c:\\logo2.jpg" ] || cp "$raiz/001_VistaCocheria/recursos/logo2.jpg" "$salida/c:\\logo2.jpg"
cd "$salida"
export LANG=es_AR.UTF-8
if [ -n "${DISPLAY:-}" ]; then exec mono VistaCocheria.exe; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono VistaCocheria.exe; fi
